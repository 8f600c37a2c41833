Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports Microsoft.Office.Interop
Partial Module T100B
    ''' <summary>
    ''' Corrects one item's property array read from the control sheet. The result is True when at
    ''' least one element was reset to a default, or when a call to T100NewTin, T100NewNul or
    ''' T100NewIma returned True. Otherwise the Function keeps its default value, False.
    ''' PropertyArray and strLog are passed ByRef, so corrections and any growth of the array reach
    ''' the caller, and log text is appended after whatever strLog already held. intKub decides
    ''' which positions are checked, and the meaning of a position depends on intKub. For example,
    ''' index 8 is the output-item choice for types 100, 103 and 104, but the character size for
    ''' type 101 with lngFie -6, -4 or -1.
    ''' </summary>
    Function T100New(ByRef bytKub As Byte, ByRef lngTbl As Integer, ByRef lngRec As Integer, ByRef lngFie As Integer, ByRef PropertyArray() As Integer, ByRef intKub As Short, ByRef strAdd As String, ByRef strLog As String) As Boolean


        ' 機能）　四大業務の改定に伴った新しい様式(Ver.3.3)について、
        '       新規作成されたエクセルファイルの、コントロールシート設定と
        '     　現在の値が異なった時のエラー処理
        '       
        ' 返り値）　True 失敗 False 成功

        ' 機能）　Ｖｅｒ．３．０について、
        '       新規作成されたエクセルファイルの、
        '       コントロールシート設定の値が不正だった場合の処理を追加
        '       Ver.3.0への手数料での使用するエクセルファイルは全てここを通る
        '     
        ' 機能）　該当する項目がない場合（PropertyArray(x) = ""）の時
        '         にエラーとならないようにする
        '
        ' 返り値）　True 失敗 False 成功

        Dim Element As Short
        ' Holds the element under test as text. Option Strict is Off, so assigning an Integer
        ' element converts it to its decimal string. Every Select Case list below therefore
        ' compares strings: 2 becomes "2", -1 becomes "-1", and a value outside the list, such as
        ' 3 against "0", "1", "2", goes to Case Else and is reset.
        Dim strEx As String
        ' Dim with a single As clause gives both names the type Short. intLoop1 is reused by
        ' several loops in this function: as the position 1 to 5, as 20 to 26 for type 2, as the
        ' group 0 to 2 in the group and label loops, and as 0 to 6 for the flags of type 104. Each
        ' For starts it afresh, so no value carries from one loop into the next.
        Dim intLoop1, intLoop2 As Short

        '' 対象項目の処理区分によって処理が違うので
        '' 条件分けを実施
        If intKub = 0 Then
            ' Integer division truncates toward zero. For example, 5023 \ 1000 = 5 and 999 \ 1000
            ' = 0, and any negative lngFie down to -999 also gives 0 and therefore takes the Case
            ' 0 path.
            Select Case lngFie \ 1000
                ' In the intKub = 0 path only the helper calls set T100New, so the result here is
                ' exactly what the helpers return. Band 0 passes on T100NewTin's answer, and a
                ' False from it leaves the default False in place. No element of PropertyArray is
                ' read or reset directly anywhere on this path.
                Case 0
                    ' データ有

                    '' 各アイテムの初期条件を判定（定数を設定）
                    If T100NewTin(bytKub, lngTbl, lngRec, lngFie, PropertyArray, intKub, strAdd, strLog) = True Then T100New = True

                ' Both helpers always run, T100NewNul first. Each True only sets the result. A
                ' later False never clears a True that was set earlier, so the result records
                ' whether any step made a change.
                Case 5
                    '' 参照元及び取込元の項目属性が日付の場合は
                    '' セルの書式で対応する
                    '日付があれば日付属性を設定
                    If T100NewNul(bytKub, lngTbl, lngRec, lngFie, PropertyArray, intKub, strAdd, strLog) = True Then T100New = True

                    '' 各アイテムの初期条件を判定（定数を設定）
                    If T100NewIma(bytKub, lngTbl, lngRec, lngFie, PropertyArray, intKub, strAdd, strLog) = True Then T100New = True

                ' This catches every thousand band other than 0 and 5, including 1 to 4 and 6 and
                ' above. Only T100NewNul is called for them.
                Case Else
                    '' Err.003
                    '' エラー処理マクロ（出力した字は面倒を見ない様にする）
                    If T100NewNul(bytKub, lngTbl, lngRec, lngFie, PropertyArray, intKub, strAdd, strLog) = True Then T100New = True

            End Select
        Else

            ' Elements 1 to 5 are checked for every nonzero intKub, before the type-specific part
            ' runs. An intKub not listed in the Select below, such as 4 to 9 or 20 and above, gets
            ' only these five checks and calls no helper.
            For intLoop1 = 1 To 5
                ' For this zero-based array, Count - 1 is the highest index. When the sheet
                ' supplied fewer elements, ReDim Preserve grows the array up to the index about to
                ' be read. Existing values are kept and the new slots hold 0, so the read below
                ' stays in range. A slot added this way holds 0 and therefore passes any list that
                ' contains "0". The same guard comes before every read in this function.
                If intLoop1 > PropertyArray.Count - 1 Then
                    ' ReDim Preserve sets the upper bound to intLoop1, so the array grows by one
                    ' slot for each missing position. For example, an array with bounds 0 to 2
                    ' becomes 0 to 3 when intLoop1 is 3, then 0 to 4 and 0 to 5. Because
                    ' PropertyArray is ByRef, the caller gets back the longer array as well as the
                    ' corrected values.
                    ReDim Preserve PropertyArray(intLoop1)
                End If
                ' The read comes after the guard, so the index is within the array's bounds. If
                ' element 1 holds 1, strEx becomes "1", which matches the first Case below and
                ' leaves the element untouched.
                strEx = PropertyArray(intLoop1)
                ' Each pass handles one position only, so the five checks do not depend on one
                ' another. Their order only decides the order in which messages are appended to
                ' strLog.
                Select Case intLoop1
                    Case 1
                        ' A direction of 2 or -1 falls to Case Else. It is logged and reset to 0.
                        Select Case strEx
                            Case "0", "1"
                            Case Else
                                ' Every message is built the same way: strAdd first, then the
                                ' text, then two vbCr. This function never changes strAdd, so each
                                ' entry it adds to strLog starts with the same prefix, and entries
                                ' appear in the order the checks run.
                                strLog = strLog & strAdd
                                strLog = strLog & "項目プロパティの［方向］の値が不正だったため、" & "下向き" & "を設定しました。" & vbCr & vbCr
                                ' 0 is the value logged as 下向き, and 1 is the only other accepted
                                ' direction.
                                PropertyArray(intLoop1) = 0
                                ' Assigning to the function name sets the result without leaving
                                ' the function. The remaining positions are still checked, so one
                                ' call can reset and log several elements.
                                T100New = True
                        End Select
                    ' Start only has to pass IsNumeric here. In type 102 under lngFie -2 (element
                    ' 11) and in types 103 and 104 (element 9), start is also held to 0 to 99999,
                    ' so the same setting is validated differently depending on where it sits.
                    Case 2
                        If Not IsNumeric(strEx) Then
                            strLog = strLog & strAdd
                            ' The default in the message is the literal text "1", written
                            ' separately from the value 1 stored on the next line. Changing the
                            ' default means changing both places, or the log will name a value
                            ' that was not stored.
                            strLog = strLog & "項目プロパティの［開始］の値が不正だったため、" & "1" & "を設定しました。" & vbCr & vbCr
                            PropertyArray(intLoop1) = 1
                            T100New = True
                        End If
                    ' End is compared with nothing else here. An end below the start is kept
                    ' exactly as the sheet gave it.
                    Case 3
                        If Not IsNumeric(strEx) Then
                            strLog = strLog & strAdd
                            strLog = strLog & "項目プロパティの［終了］の値が不正だったため、" & "99" & "を設定しました。" & vbCr & vbCr
                            ' The end value defaults to 99 while start and step default to 1, so a
                            ' fully reset set of values covers 1 to 99 in steps of 1.
                            PropertyArray(intLoop1) = 99
                            ' The reset only touches element 3. Start and step keep whatever
                            ' values they had, so a reset end can sit next to a start the sheet
                            ' set to any number.
                            T100New = True
                        End If
                    Case 4
                        If Not IsNumeric(strEx) Then
                            strLog = strLog & strAdd
                            strLog = strLog & "項目プロパティの［ステップ］の値が不正だったため、" & "1" & "を設定しました。" & vbCr & vbCr
                            PropertyArray(intLoop1) = 1
                            T100New = True
                        End If
                    Case 5
                        If Not IsNumeric(strEx) Then
                            strLog = strLog & strAdd
                            ' Element 5 defaults to 0. Elements 2 to 5 are only tested with
                            ' IsNumeric and have no range check.
                            strLog = strLog & "項目プロパティの［レコード］の値が不正だったため、" & "0" & "を設定しました。" & vbCr & vbCr
                            ' Unlike start, end and step, the record value falls back to 0, not to
                            ' 1 or 99.
                            PropertyArray(intLoop1) = 0
                            T100New = True
                        End If
                End Select
            Next

            '' 各アイテムの書式を設定
            Select Case intKub
                ' -1, 1 and the range 10 to 19 share one rule set: element 6, then routing by
                ' thousand band.
                Case -1, 1, 10 To 19

                    ' 出力方法判定処理
                    Element = 6
                    ' The growth guard comes before the read of element 6. If the sheet gave only
                    ' elements 0 to 5, the array is grown to 0 to 6. The new slot holds 0, which
                    ' is in the accepted list, so nothing is logged and T100New is not set for it.
                    If Element > PropertyArray.Count - 1 Then
                        ReDim Preserve PropertyArray(Element)
                    End If
                    ' strEx now holds element 6 as text, for example "1001".
                    strEx = PropertyArray(Element)
                    ' Only the exact decimal strings in the list match. For example, 1000 passes,
                    ' but 1003 or 3 go to Case Else and become 0, which is logged as 標準.
                    Select Case strEx
                        ' Element 6 here also accepts 1000, 1001 and 1002 besides 0 to 2. For
                        ' types 101, 102, 104 and 105, element 6 accepts only 0 to 2.
                        Case "0", "1", "2", "1000", "1001", "1002"
                        Case Else
                            ' The message follows strAdd, so the caller can tell from the prefix
                            ' which item the correction belongs to, as long as strAdd identifies
                            ' the item.
                            strLog = strLog & strAdd
                            strLog = strLog & "項目プロパティの［出力方法］の値が不正だったため、" & "標準" & "を設定しました。" & vbCr & vbCr
                            PropertyArray(Element) = 0
                            T100New = True
                    End Select
                    ' The helpers are called only after element 6 has been corrected, so they
                    ' receive the array with a valid element 6.
                    Select Case lngFie \ 1000
                        ' All eight arguments are passed through as received. PropertyArray and
                        ' strLog are ByRef, so any change the helper makes to the array, and any
                        ' text it appends, reaches this function's caller as well.
                        Case 0
                            ' データ有
                            '' 各アイテムの初期条件を判定（定数を設定）
                            If T100NewTin(bytKub, lngTbl, lngRec, lngFie, PropertyArray, intKub, strAdd, strLog) = True Then T100New = True
                        ' T100NewNul runs before T100NewIma, so T100NewIma receives the array and
                        ' log as T100NewNul left them. Swapping the two calls would change what
                        ' the second one sees.
                        Case 5
                            '' 参照元の項目属性が日付の場合は
                            '' セルの書式設定 を実施
                            If T100NewNul(bytKub, lngTbl, lngRec, lngFie, PropertyArray, intKub, strAdd, strLog) = True Then T100New = True
                            '' 各アイテムの初期条件を判定（定数を設定）
                            If T100NewIma(bytKub, lngTbl, lngRec, lngFie, PropertyArray, intKub, strAdd, strLog) = True Then T100New = True

                        ' Negative lngFie from -1000 downward lands here. For example, -1500 \
                        ' 1000 is -1. Values from -999 to -1 give 0 and take Case 0 instead. Bands
                        ' 1 to 4, and 6 and above, also come here.
                        Case Else
                            '' Err.002
                            '' エラー処理マクロ（出力した字は面倒を見ない様にする）
                            If T100NewNul(bytKub, lngTbl, lngRec, lngFie, PropertyArray, intKub, strAdd, strLog) = True Then T100New = True

                    End Select

                ' Type 2 repeats the element 6 check and the band routing of -1, 1 and 10 to 19,
                ' then checks 20 to 26. The helpers therefore run before elements 20 to 26 are
                ' checked, and they see those positions as the sheet gave them.
                Case 2
                    ' 出力方法判定処理
                    Element = 6
                    If Element > PropertyArray.Count - 1 Then
                        ReDim Preserve PropertyArray(Element)
                    End If
                    strEx = PropertyArray(Element)
                    ' Element 6 uses the same six-entry list as the shared rule set, including
                    ' 1000 to 1002.
                    Select Case strEx
                        Case "0", "1", "2", "1000", "1001", "1002"
                        Case Else
                            strLog = strLog & strAdd
                            strLog = strLog & "項目プロパティの［出力方法］の値が不正だったため、" & "標準" & "を設定しました。" & vbCr & vbCr
                            PropertyArray(Element) = 0
                            T100New = True
                    End Select
                    ' The routing matches the shared rule set. Band 0 calls T100NewTin, band 5
                    ' calls T100NewNul then T100NewIma, and every other band calls T100NewNul.
                    Select Case lngFie \ 1000
                        Case 0
                            ' データ有
                            '' 各アイテムの初期条件を判定（定数を設定）
                            If T100NewTin(bytKub, lngTbl, lngRec, lngFie, PropertyArray, intKub, strAdd, strLog) = True Then T100New = True
                        Case 5
                            '' 参照元の項目属性が日付の場合は
                            '' セルの書式設定 を実施
                            If T100NewNul(bytKub, lngTbl, lngRec, lngFie, PropertyArray, intKub, strAdd, strLog) = True Then T100New = True
                            '' 各アイテムの初期条件を判定（定数を設定）
                            If T100NewIma(bytKub, lngTbl, lngRec, lngFie, PropertyArray, intKub, strAdd, strLog) = True Then T100New = True

                        Case Else
                            '' Err.002
                            '' エラー処理マクロ（出力した字は面倒を見ない様にする）
                            If T100NewNul(bytKub, lngTbl, lngRec, lngFie, PropertyArray, intKub, strAdd, strLog) = True Then T100New = True

                    End Select
                    ' Type 2 also validates the hierarchy settings at positions 20 to 26.
                    ' Positions 7 to 19 are not checked for this type.
                    For intLoop1 = 20 To 26
                        ' The first pass of this loop can grow the array by many slots at once. If
                        ' the array ended at index 6, ReDim Preserve to 20 adds slots 7 to 20, all
                        ' holding 0. Positions 7 to 19 then exist with 0 even though this type
                        ' never checks them.
                        If intLoop1 > PropertyArray.Count - 1 Then
                            ReDim Preserve PropertyArray(intLoop1)
                        End If
                        ' Unlike the element 6 block, this loop grows and reads inside one pass,
                        ' so positions 21 to 26 are each added one at a time if missing.
                        strEx = PropertyArray(intLoop1)
                        Select Case intLoop1
                            Case 20
                                Select Case strEx
                                    ' Element 20 accepts 0 to 2, and any other value is reset to
                                    ' 0, which is logged as 標準.
                                    Case "0", "1", "2"
                                    Case Else
                                        strLog = strLog & strAdd
                                        strLog = strLog & "項目プロパティの［出力階層］の値が不正だったため、" & "標準" & "を設定しました。" & vbCr & vbCr
                                        PropertyArray(intLoop1) = 0
                                        T100New = True
                                End Select
                            ' Position 21 repeats the direction rule of element 1 for the
                            ' hierarchy. Only 0 or 1 pass, and the default 0 is logged as 下向き.
                            Case 21
                                Select Case strEx
                                    Case "0", "1"
                                    Case Else
                                        strLog = strLog & strAdd
                                        strLog = strLog & "項目プロパティの［方向（階層）］の値が不正だったため、" & "下向き" & "を設定しました。" & vbCr & vbCr
                                        PropertyArray(intLoop1) = 0
                                        T100New = True
                                End Select
                            ' Positions 22 to 25 mirror elements 2 to 5 for the hierarchy. They
                            ' use the same IsNumeric test and the same defaults: 1, 99, 1 and 0.
                            Case 22
                                If Not IsNumeric(strEx) Then
                                    strLog = strLog & strAdd
                                    strLog = strLog & "項目プロパティの［開始（階層）］の値が不正だったため、" & "1" & "を設定しました。" & vbCr & vbCr
                                    PropertyArray(intLoop1) = 1
                                    T100New = True
                                End If
                            Case 23
                                If Not IsNumeric(strEx) Then
                                    strLog = strLog & strAdd
                                    strLog = strLog & "項目プロパティの［終了（階層）］の値が不正だったため、" & "99" & "を設定しました。" & vbCr & vbCr
                                    ' As with element 3, the hierarchy end falls back to 99 while
                                    ' start and step fall back to 1.
                                    PropertyArray(intLoop1) = 99
                                    T100New = True
                                End If
                            Case 24
                                If Not IsNumeric(strEx) Then
                                    strLog = strLog & strAdd
                                    strLog = strLog & "項目プロパティの［ステップ（階層）］の値が不正だったため、" & "1" & "を設定しました。" & vbCr & vbCr
                                    PropertyArray(intLoop1) = 1
                                    T100New = True
                                End If
                            Case 25
                                If Not IsNumeric(strEx) Then
                                    strLog = strLog & strAdd
                                    strLog = strLog & "項目プロパティの［レコード（階層）］の値が不正だったため、" & "0" & "を設定しました。" & vbCr & vbCr
                                    PropertyArray(intLoop1) = 0
                                    T100New = True
                                End If
                            ' Position 26 accepts only 0 to 2, although element 6 of this type
                            ' also accepts 1000 to 1002. A value of 1000 here goes to Case Else
                            ' and is reset to 0.
                            Case 26
                                Select Case strEx
                                    Case "0", "1", "2"
                                    Case Else
                                        strLog = strLog & strAdd
                                        strLog = strLog & "項目プロパティの［出力方法（階層）］の値が不正だったため、" & "標準" & "を設定しました。" & vbCr & vbCr
                                        PropertyArray(intLoop1) = 0
                                        T100New = True
                                End Select
                        End Select
                    Next
                ' Type 3 checks only element 6, beyond elements 1 to 5, and calls no helper.
                Case 3
                    ' 出力方法判定処理
                    Element = 6
                    ' This is the same check as element 6 in the shared rule set. No helper is
                    ' called afterwards, whatever lngFie holds.
                    If Element > PropertyArray.Count - 1 Then
                        ReDim Preserve PropertyArray(Element)
                    End If
                    strEx = PropertyArray(Element)
                    Select Case strEx
                        Case "0", "1", "2", "1000", "1001", "1002"
                        Case Else
                            strLog = strLog & strAdd
                            strLog = strLog & "項目プロパティの［出力方法］の値が不正だったため、" & "標準" & "を設定しました。" & vbCr & vbCr
                            PropertyArray(Element) = 0
                            T100New = True
                    End Select
                ' Type 100 checks elements 7 and 8, then the helper call, then 100, 101 and 105.
                ' Because of the array growth before each read, the array ends with at least 106
                ' elements.
                Case 100
                    '--------------------- （必修）経費出力
                    Element = 7
                    ' Type 100 never checks element 6. Its first type-specific read is element 7,
                    ' and if the array is shorter, this guard adds element 6 as 0 on the way.
                    If Element > PropertyArray.Count - 1 Then
                        ReDim Preserve PropertyArray(Element)
                    End If
                    strEx = PropertyArray(Element)
                    Select Case strEx
                        ' Element 7 accepts 0 or 1. For example, 2 is reset to 0, which is logged
                        ' as 標準.
                        Case "0", "1"
                        Case Else
                            strLog = strLog & strAdd
                            strLog = strLog & "項目プロパティの［経費出力］の値が不正だったため、" & "標準" & "を設定しました。" & vbCr & vbCr
                            PropertyArray(Element) = 0
                            T100New = True
                    End Select
                    ' 出力項目判定処理
                    Element = 8
                    ' Element 8 is checked before the helper call below, so T100NewNul receives
                    ' elements 7 and 8 already corrected.
                    If Element > PropertyArray.Count - 1 Then
                        ReDim Preserve PropertyArray(Element)
                    End If
                    strEx = PropertyArray(Element)
                    Select Case strEx
                        Case "0", "1", "2"
                        Case Else
                            strLog = strLog & strAdd
                            ' The reset value 0 is logged as 当初を出力する. Types 103 and 104 use the
                            ' same list and wording for element 8.
                            strLog = strLog & "項目プロパティの［出力項目］の値が不正だったため、" & "当初を出力する" & "に設定しました。" & vbCr & vbCr
                            PropertyArray(Element) = 0
                            T100New = True
                    End Select
                    ' lngFie is tested for a negative value before the integer division. The
                    ' reason is that -1 \ 1000 truncates toward zero and gives 0, so every lngFie
                    ' from -999 to -1 would otherwise fall into Case 0, 5 below and skip
                    ' T100NewNul.
                    If lngFie < 0 Then
                        '' Err.002
                        If T100NewNul(bytKub, lngTbl, lngRec, lngFie, PropertyArray, intKub, strAdd, strLog) = True Then T100New = True
                    Else
                        ' Here lngFie is 0 or more, so the integer division gives plain thousand
                        ' bands. For example, 0 to 999 give 0, 5000 to 5999 give 5, and 2300 gives
                        ' 2, which reaches Case Else and calls T100NewNul.
                        Select Case lngFie \ 1000
                            ' For this type, bands 0 and 5 need no helper call. This differs from
                            ' the intKub = 0 path, where band 0 calls T100NewTin and band 5 calls
                            ' two helpers.
                            Case 0, 5
                            ' Any band other than 0 and 5 comes here, such as 1 to 4, or 6 and
                            ' above.
                            Case Else
                                '' Err.002
                                '' エラー処理マクロ（出力した字は面倒を見ない様にする）
                                If T100NewNul(bytKub, lngTbl, lngRec, lngFie, PropertyArray, intKub, strAdd, strLog) = True Then T100New = True
                        End Select
                    End If
                    ' Elements 100, 101 and 105 are checked after the helper call, so T100NewNul
                    ' sees them before any correction. Moving this block above the call would
                    ' change what the helper receives.
                    Element = 100
                    If Element > PropertyArray.Count - 1 Then
                        ReDim Preserve PropertyArray(Element)
                    End If
                    strEx = PropertyArray(Element)
                    If Not IsNumeric(strEx) Then
                        strLog = strLog & strAdd
                        strLog = strLog & "項目プロパティの［変更明細の色］の値が不正だったため、" & "黒" & "を設定しました。" & vbCr & vbCr
                        ' &H80000012 is the value logged as 黒. Every colour element in this
                        ' function uses the same default. Colour elements are only tested with
                        ' IsNumeric and have no range check.
                        PropertyArray(Element) = &H80000012
                        T100New = True
                    End If
                    ' Element 101 accepts 0 to 2. An invalid value is reset to 0, which the log
                    ' names 当初明細を基準にする.
                    Element = 101
                    '----------------
                    If Element > PropertyArray.Count - 1 Then
                        ReDim Preserve PropertyArray(Element)
                    End If
                    strEx = PropertyArray(Element)
                    Select Case strEx
                        Case "0", "1", "2"
                        Case Else
                            strLog = strLog & strAdd
                            strLog = strLog & "項目プロパティの［基準明細］の値が不正だったため、" & "当初明細を基準にする" & "に設定しました。" & vbCr & vbCr
                            PropertyArray(Element) = 0
                            T100New = True
                    End Select
                    ' Elements 102 to 104 are not checked for type 100. Only 100, 101 and 105 in
                    ' this range are read, though reaching 105 adds 102 to 104 as 0 if they were
                    ' missing.
                    Element = 105
                    If Element > PropertyArray.Count - 1 Then
                        ReDim Preserve PropertyArray(Element)
                    End If
                    strEx = PropertyArray(Element)
                    ' The check on element 105 has two stages. Non-numeric text is caught first,
                    ' so the CInt calls in the ElseIf only run on text that IsNumeric accepted.
                    If Not IsNumeric(strEx) Then
                        strLog = strLog & strAdd
                        strLog = strLog & "項目プロパティの［出力レベル］の値が不正だったため、" & "0" & "を設定しました。" & vbCr & vbCr
                        PropertyArray(Element) = 0
                        T100New = True
                    ElseIf CInt(strEx) < 0 Or CInt(strEx) > 9999 Then
                        strLog = strLog & strAdd
                        strLog = strLog & "項目プロパティの［出力レベル］の値が不正だったため、" & "0" & "を設定しました。" & vbCr & vbCr
                        PropertyArray(Element) = 0
                        T100New = True
                    End If
                ' Type 101's element 6 accepts only 0 to 2. The reset value 0 is logged here as
                ' １セルあたり１ヶ月, not 標準 as in the shared rule set, although the stored value is the
                ' same.
                Case 101
                    ' 出力方法判定処理
                    Element = 6
                    If Element > PropertyArray.Count - 1 Then
                        ReDim Preserve PropertyArray(Element)
                    End If
                    strEx = PropertyArray(Element)
                    Select Case strEx
                        Case "0", "1", "2"
                        Case Else
                            strLog = strLog & strAdd
                            strLog = strLog & "項目プロパティの［出力方法］の値が不正だったため、" & "１セルあたり１ヶ月" & "に設定しました。" & vbCr & vbCr
                            PropertyArray(Element) = 0
                            T100New = True
                    End Select
                    ' Only lngFie -6, -4 and -1 have extra settings for type 101. Any other lngFie
                    ' falls into the empty Case Else and keeps only the element 6 check.
                    Select Case lngFie
                        ' For all three lngFie values, elements 8 and 10 to 12 are checked, with
                        ' element 9 skipped. Element 13 is then handled by a second Select on
                        ' lngFie below.
                        Case -6, -4, -1
                            '会社名・現場名・作成年月の出力
                            Element = 8
                            ' This is the same growth guard in single-line form. It must stay
                            ' before the read on the next line.
                            If Element > PropertyArray.Count - 1 Then ReDim Preserve PropertyArray(Element)
                            strEx = PropertyArray(Element)
                            ' Sizes from 0 to 99999 pass. For example, 100000 and -3 are both
                            ' reset to 8.
                            If Not IsNumeric(strEx) Then
                                strLog = strLog & strAdd
                                strLog = strLog & "項目プロパティの［文字のｻｲｽﾞ］の値が不正だったため、" & "8" & "を設定しました。" & vbCr & vbCr
                                PropertyArray(Element) = 8
                                T100New = True
                            ElseIf CInt(strEx) < 0 Or CInt(strEx) > 99999 Then
                                strLog = strLog & strAdd
                                strLog = strLog & "項目プロパティの［文字のｻｲｽﾞ］の値が不正だったため、" & "8" & "を設定しました。" & vbCr & vbCr
                                PropertyArray(Element) = 8
                                T100New = True
                            End If
                            ' Element 10 only needs to pass IsNumeric. A non-numeric value becomes
                            ' 0, which is logged as 出力しない.
                            Element = 10
                            If Element > PropertyArray.Count - 1 Then ReDim Preserve PropertyArray(Element)
                            strEx = PropertyArray(Element)
                            If Not IsNumeric(strEx) Then
                                strLog = strLog & strAdd
                                strLog = strLog & "項目プロパティの［出力］の値が不正だったため、" & "出力しない" & "を設定しました。" & vbCr & vbCr
                                PropertyArray(Element) = 0
                                T100New = True
                            End If
                            ' Element 11 is a colour and gets the same default as element 100 of
                            ' type 100.
                            Element = 11
                            If Element > PropertyArray.Count - 1 Then ReDim Preserve PropertyArray(Element)
                            strEx = PropertyArray(Element)
                            If Not IsNumeric(strEx) Then
                                strLog = strLog & strAdd
                                strLog = strLog & "項目プロパティの［文字色］の値が不正だったため、" & "黒" & "を設定しました。" & vbCr & vbCr
                                PropertyArray(Element) = &H80000012
                                T100New = True
                            End If
                            Element = 12
                            If Element > PropertyArray.Count - 1 Then ReDim Preserve PropertyArray(Element)
                            strEx = PropertyArray(Element)
                            ' The list ends at "14", so 15 or -1 go to Case Else and become 0.
                            Select Case strEx
                                ' Element 12 accepts the strings "0" to "14". Any other value
                                ' becomes 0, which is logged as yyyy/mm/dd.
                                Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14"
                                Case Else
                                    strLog = strLog & strAdd
                                    strLog = strLog & "項目プロパティの［日付書式］の値が不正だったため、" & "yyyy/mm/ddに設定しました。" & vbCr & vbCr
                                    PropertyArray(Element) = 0
                                    T100New = True
                            End Select
                            ' The outer Case lets only -6, -4 and -1 reach here, so the Case Else
                            ' of this inner Select is taken by -6 alone.
                            Select Case lngFie
                                Case -4, -1
                                    '作成年月の出力
                                    Element = 13
                                    If Element > PropertyArray.Count - 1 Then ReDim Preserve PropertyArray(Element)
                                    ' Element 13 is read once here, but whether it is validated
                                    ' depends on element 6.
                                    strEx = PropertyArray(Element)
                                    ' This relies on element 6 having been corrected above, so
                                    ' here it can only be 0, 1 or 2. When element 6 is 0 or 1,
                                    ' element 13 accepts 0 to 2. When it is 2, element 13 accepts
                                    ' 0 to 4. If element 6 were checked after this point, an
                                    ' invalid element 6 would match neither case and element 13
                                    ' would not be checked at all.
                                    Select Case PropertyArray(6)
                                        ' Element 6 is compared as an Integer here, read straight
                                        ' from the array, not through strEx.
                                        Case 0, 1
                                            '月単位,月２分割の時
                                            Select Case strEx
                                                Case "0", "1", "2"
                                                Case Else
                                                    strLog = strLog & strAdd
                                                    strLog = strLog & "項目プロパティの［出力種類］の値が不正だったため、" & "月単位で出力" & "に設定しました。" & vbCr & vbCr
                                                    PropertyArray(Element) = 0
                                                    T100New = True
                                            End Select
                                        ' When element 6 is 2, element 13 may also be 3 or 4. The
                                        ' reset value is still 0, but the message names 週（７日）単位で出力
                                        ' instead of 月単位で出力.
                                        Case 2
                                            Select Case strEx
                                                Case "0", "1", "2", "3", "4"
                                                Case Else
                                                    strLog = strLog & strAdd
                                                    strLog = strLog & "項目プロパティの［出力種類］の値が不正だったため、" & "週（７日）単位で出力" & "に設定しました。" & vbCr & vbCr
                                                    PropertyArray(Element) = 0
                                                    T100New = True
                                            End Select
                                    End Select
                                ' lngFie -6 reaches this case. Here element 13 has a different
                                ' meaning, a holiday-type choice, and allows only 0 or 1.
                                Case Else
                                    Element = 13
                                    ' Under -6 the same index 13 is reread with its own guard. It
                                    ' does not depend on element 6.
                                    If Element > PropertyArray.Count - 1 Then ReDim Preserve PropertyArray(Element)
                                    strEx = PropertyArray(Element)
                                    Select Case strEx
                                        Case "0", "1"
                                        Case Else
                                            strLog = strLog & strAdd
                                            strLog = strLog & "項目プロパティの［出力種類］の値が不正だったため、" & "休日(営業日)種類の出力" & "に設定しました。" & vbCr & vbCr
                                            PropertyArray(Element) = 0
                                            T100New = True
                                    End Select
                            End Select
                        Case Else
                    End Select
                ' Type 102 checks element 6 first for every lngFie, with the same list and message
                ' as type 101.
                Case 102
                    ' 出力方法判定処理
                    Element = 6
                    If Element > PropertyArray.Count - 1 Then
                        ReDim Preserve PropertyArray(Element)
                    End If
                    strEx = PropertyArray(Element)
                    Select Case strEx
                        Case "0", "1", "2"
                        Case Else
                            strLog = strLog & strAdd
                            strLog = strLog & "項目プロパティの［出力方法］の値が不正だったため、" & "１セルあたり１ヶ月" & "に設定しました。" & vbCr & vbCr
                            PropertyArray(Element) = 0
                            T100New = True
                    End Select
                    ' lngFie -2 and -1 use different element layouts within type 102. Any other
                    ' lngFie gets only the element 6 check above.
                    Select Case lngFie
                        ' The -2 layout runs through elements 10 to 21 in ascending order.
                        ' Elements 7 to 9, and any element above 21, are not checked for -2.
                        Case -2
                            Element = 10
                            ' Element 10 uses the same numeric test and the same default 0, logged
                            ' as 出力しない, as element 10 of type 101.
                            If Element > PropertyArray.Count - 1 Then ReDim Preserve PropertyArray(Element)
                            strEx = PropertyArray(Element)
                            If Not IsNumeric(strEx) Then
                                strLog = strLog & strAdd
                                strLog = strLog & "項目プロパティの［出力］の値が不正だったため、" & "出力しない" & "を設定しました。" & vbCr & vbCr
                                PropertyArray(Element) = 0
                                T100New = True
                            End If
                            Element = 11
                            If Element > PropertyArray.Count - 1 Then ReDim Preserve PropertyArray(Element)
                            ' Start passes from 0 to 99999 inclusive. For example, 100000 or -1 is
                            ' reset to 1.
                            strEx = PropertyArray(Element)
                            If Not IsNumeric(strEx) Then
                                strLog = strLog & strAdd
                                ' Under lngFie -2, elements 11 to 13 are start, end and step, each
                                ' accepting 0 to 99999. These are not the same positions as the
                                ' start, end and step at 2 to 4.
                                strLog = strLog & "項目プロパティの［開始］の値が不正だったため、" & "1" & "を設定しました。" & vbCr & vbCr
                                PropertyArray(Element) = 1
                                T100New = True
                            ElseIf CInt(strEx) < 0 Or CInt(strEx) > 99999 Then
                                strLog = strLog & strAdd
                                strLog = strLog & "項目プロパティの［開始］の値が不正だったため、" & "1" & "を設定しました。" & vbCr & vbCr
                                PropertyArray(Element) = 1
                                T100New = True
                            End If
                            Element = 12
                            If Element > PropertyArray.Count - 1 Then ReDim Preserve PropertyArray(Element)
                            strEx = PropertyArray(Element)
                            If Not IsNumeric(strEx) Then
                                strLog = strLog & strAdd
                                ' The end value defaults to 1 here. Element 3 above defaults to
                                ' 99, so a reset in this place gives end = start = 1.
                                strLog = strLog & "項目プロパティの［終了］の値が不正だったため、" & "1" & "を設定しました。" & vbCr & vbCr
                                PropertyArray(Element) = 1
                                T100New = True
                            ElseIf CInt(strEx) < 0 Or CInt(strEx) > 99999 Then
                                strLog = strLog & strAdd
                                strLog = strLog & "項目プロパティの［終了］の値が不正だったため、" & "1" & "を設定しました。" & vbCr & vbCr
                                PropertyArray(Element) = 1
                                T100New = True
                            End If
                            Element = 13
                            If Element > PropertyArray.Count - 1 Then ReDim Preserve PropertyArray(Element)
                            strEx = PropertyArray(Element)
                            ' Step has the same bounds as start and end. A step of 0 is inside the
                            ' range and is kept.
                            If Not IsNumeric(strEx) Then
                                strLog = strLog & strAdd
                                strLog = strLog & "項目プロパティの［ステップ］の値が不正だったため、" & "1" & "を設定しました。" & vbCr & vbCr
                                PropertyArray(Element) = 1
                                T100New = True
                            ElseIf CInt(strEx) < 0 Or CInt(strEx) > 99999 Then
                                strLog = strLog & strAdd
                                strLog = strLog & "項目プロパティの［ステップ］の値が不正だったため、" & "1" & "を設定しました。" & vbCr & vbCr
                                PropertyArray(Element) = 1
                                T100New = True
                            End If
                            ' Element 14 is a line colour with the shared default and only the
                            ' IsNumeric test.
                            Element = 14
                            If Element > PropertyArray.Count - 1 Then ReDim Preserve PropertyArray(Element)
                            strEx = PropertyArray(Element)
                            If Not IsNumeric(strEx) Then
                                strLog = strLog & strAdd
                                strLog = strLog & "項目プロパティの［線色］の値が不正だったため、" & "黒" & "を設定しました。" & vbCr & vbCr
                                PropertyArray(Element) = &H80000012
                                T100New = True
                            End If
                            ' Style accepts 0 to 4. For example, 5 is reset to 0, which is logged
                            ' as 項目値を設定なし.
                            Element = 15
                            If Element > PropertyArray.Count - 1 Then ReDim Preserve PropertyArray(Element)
                            strEx = PropertyArray(Element)
                            Select Case strEx
                                Case "0", "1", "2", "3", "4"
                                Case Else
                                    strLog = strLog & strAdd
                                    strLog = strLog & "項目プロパティの［ｽﾀｲﾙ］の値が不正だったため、" & "項目値を設定なし" & "に設定しました。" & vbCr & vbCr
                                    PropertyArray(Element) = 0
                                    T100New = True
                            End Select
                            ' Line type accepts 0 to 7. The reset value 0 is logged as 項目値を実線.
                            Element = 16
                            If Element > PropertyArray.Count - 1 Then ReDim Preserve PropertyArray(Element)
                            strEx = PropertyArray(Element)
                            Select Case strEx
                                Case "0", "1", "2", "3", "4", "5", "6", "7"
                                Case Else
                                    strLog = strLog & strAdd
                                    strLog = strLog & "項目プロパティの［線の種類］の値が不正だったため、" & "項目値を実線" & "に設定しました。" & vbCr & vbCr
                                    PropertyArray(Element) = 0
                                    T100New = True
                            End Select
                            ' Thickness passes from 0 to 1584 inclusive. For example, 1585 or -1
                            ' becomes 1. The group loops use the same bounds at position 9.
                            Element = 17
                            If Element > PropertyArray.Count - 1 Then ReDim Preserve PropertyArray(Element)
                            strEx = PropertyArray(Element)
                            If Not IsNumeric(strEx) Then
                                strLog = strLog & strAdd
                                strLog = strLog & "項目プロパティの［線太さ］の値が不正だったため、" & "1" & "を設定しました。" & vbCr & vbCr
                                PropertyArray(Element) = 1
                                T100New = True
                            ElseIf CInt(strEx) < 0 Or CInt(strEx) > 1584 Then
                                strLog = strLog & strAdd
                                strLog = strLog & "項目プロパティの［線太さ］の値が不正だったため、" & "1" & "を設定しました。" & vbCr & vbCr
                                PropertyArray(Element) = 1
                                T100New = True
                            End If
                            ' The list contains the text "-1", which is what a stored -1 converts
                            ' to, so that flag value matches.
                            Element = 18
                            If Element > PropertyArray.Count - 1 Then ReDim Preserve PropertyArray(Element)
                            strEx = PropertyArray(Element)
                            Select Case strEx
                                ' This flag uses 0 and -1, not 0 and 1. A value of 1 is therefore
                                ' treated as invalid and reset to 0.
                                Case "0", "-1"
                                Case Else
                                    strLog = strLog & strAdd
                                    strLog = strLog & "項目プロパティの［線以外を出力する］の値が不正だったため、" & "線を出力する" & "に設定しました。" & vbCr & vbCr
                                    PropertyArray(Element) = 0
                                    T100New = True
                            End Select
                            Element = 19
                            If Element > PropertyArray.Count - 1 Then ReDim Preserve PropertyArray(Element)
                            strEx = PropertyArray(Element)
                            Select Case strEx
                                ' Only "0" is accepted here. Any other value, including 1, is
                                ' reset to 0 and logged as ▽.
                                Case "0"
                                Case Else
                                    strLog = strLog & strAdd
                                    strLog = strLog & "項目プロパティの［種類］の値が不正だったため、" & "▽" & "に設定しました。" & vbCr & vbCr
                                    PropertyArray(Element) = 0
                                    T100New = True
                            End Select
                            ' Element 20 is a colour here, but in type 2 the same index is the
                            ' hierarchy output choice. The meaning of an index depends on both
                            ' intKub and lngFie.
                            Element = 20
                            If Element > PropertyArray.Count - 1 Then ReDim Preserve PropertyArray(Element)
                            strEx = PropertyArray(Element)
                            If Not IsNumeric(strEx) Then
                                strLog = strLog & strAdd
                                strLog = strLog & "項目プロパティの［文字色］の値が不正だったため、" & "黒" & "を設定しました。" & vbCr & vbCr
                                PropertyArray(Element) = &H80000012
                                T100New = True
                            End If
                            ' Element 21 is the last element checked for -2: a size from 0 to
                            ' 99999, with default 8.
                            Element = 21
                            If Element > PropertyArray.Count - 1 Then ReDim Preserve PropertyArray(Element)
                            strEx = PropertyArray(Element)
                            If Not IsNumeric(strEx) Then
                                strLog = strLog & strAdd
                                strLog = strLog & "項目プロパティの［ｻｲｽﾞ］の値が不正だったため、" & "8" & "を設定しました。" & vbCr & vbCr
                                PropertyArray(Element) = 8
                                T100New = True
                            ElseIf CInt(strEx) < 0 Or CInt(strEx) > 99999 Then
                                strLog = strLog & strAdd
                                strLog = strLog & "項目プロパティの［ｻｲｽﾞ］の値が不正だったため、" & "8" & "を設定しました。" & vbCr & vbCr
                                PropertyArray(Element) = 8
                                T100New = True
                            End If
                        ' For lngFie -1, elements 7, 101 and 105 are checked first, then the three
                        ' 14-setting groups, then the three label blocks.
                        Case -1
                            ' Element 7 uses the same rule and message as element 7 of type 100.
                            Element = 7
                            If Element > PropertyArray.Count - 1 Then ReDim Preserve PropertyArray(Element)
                            strEx = PropertyArray(Element)
                            Select Case strEx
                                Case "0", "1"
                                Case Else
                                    strLog = strLog & strAdd
                                    strLog = strLog & "項目プロパティの［経費出力］の値が不正だったため、" & "標準" & "を設定しました。" & vbCr & vbCr
                                    PropertyArray(Element) = 0
                                    T100New = True
                            End Select
                            ' Elements 101 and 105 follow type 100's rules. Once element 105 has
                            ' been read, the array holds at least 106 elements before the group
                            ' loops begin.
                            Element = 101
                            If Element > PropertyArray.Count - 1 Then ReDim Preserve PropertyArray(Element)
                            strEx = PropertyArray(Element)
                            Select Case strEx
                                Case "0", "1", "2"
                                Case Else
                                    strLog = strLog & strAdd
                                    strLog = strLog & "項目プロパティの［基準明細］の値が不正だったため、" & "当初明細を基準にする" & "に設定しました。" & vbCr & vbCr
                                    PropertyArray(Element) = 0
                                    T100New = True
                            End Select
                            Element = 105
                            If Element > PropertyArray.Count - 1 Then ReDim Preserve PropertyArray(Element)
                            strEx = PropertyArray(Element)
                            If Not IsNumeric(strEx) Then
                                strLog = strLog & strAdd
                                strLog = strLog & "項目プロパティの［出力レベル］の値が不正だったため、" & "0" & "を設定しました。" & vbCr & vbCr
                                PropertyArray(Element) = 0
                                T100New = True
                            ElseIf CInt(strEx) < 0 Or CInt(strEx) > 9999 Then
                                strLog = strLog & strAdd
                                strLog = strLog & "項目プロパティの［出力レベル］の値が不正だったため、" & "0" & "を設定しました。" & vbCr & vbCr
                                PropertyArray(Element) = 0
                                T100New = True
                            End If
                            ' There are three groups of fourteen positions. Element = intLoop1 *
                            ' 19 + intLoop2 + 8 gives 8 to 21 for group 0, 27 to 40 for group 1
                            ' and 46 to 59 for group 2. For example, group 1, position 13 gives 19
                            ' + 13 + 8 = 40. Elements 22 to 26 and 41 to 45 lie between the groups
                            ' and are not visited.
                            For intLoop1 = 0 To 2
                                ' intLoop2 is the position within a group, and the Select below
                                ' applies a per-position rule to it.
                                For intLoop2 = 0 To 13
                                    '「出力項目」「項目名」「再度品」で振り分け
                                    Element = intLoop1 * 19 + intLoop2 + 8
                                    If Element > PropertyArray.Count - 1 Then
                                        ReDim Preserve PropertyArray(Element)
                                    End If
                                    strEx = PropertyArray(Element)
                                    ' The Select on intLoop2 applies the same rule to the same
                                    ' position in each group. Among positions 0 to 13, only
                                    ' position 0 has a default that depends on the group.
                                    Select Case intLoop2
                                        ' Position 0 is each group's output choice, at elements 8,
                                        ' 27 and 46.
                                        Case 0
                                            Select Case strEx
                                                ' Values outside "0" to "3" go to Case Else, where
                                                ' the default depends on the group.
                                                Case "0", "1", "2", "3"         'ver.3.3から4項目
                                                Case Else
                                                    strLog = strLog & strAdd
                                                    strLog = strLog & "項目プロパティの［出力項目］の値が不正だったため、" & Choose(intLoop1 + 1, "当初", "変更", "実施") & "を" & Choose(intLoop1 + 1, "１段目に出力", "出力しない", "出力しない") & "に設定しました。" & vbCr & vbCr
                                                    ' A True comparison converts to -1 in VB, so
                                                    ' CInt(intLoop1 = 0) is -1 for group 0 and 0 for
                                                    ' groups 1 and 2. Math.Abs turns this into 1 for
                                                    ' group 0 and 0 for the others. This matches the log
                                                    ' text: group 0 is set to the first-row output, and
                                                    ' groups 1 and 2 are set to not output.
                                                    PropertyArray(Element) = Math.Abs(CInt(intLoop1 = 0))
                                                    T100New = True
                                            End Select
                                        ' Positions 1 to 3 (start, end and step) share the range 0
                                        ' to 99999 and the default 1.
                                        Case 1
                                            If Not IsNumeric(strEx) Then
                                                strLog = strLog & strAdd
                                                strLog = strLog & "項目プロパティの［開始］の値が不正だったため、" & "1" & "を設定しました。" & vbCr & vbCr
                                                PropertyArray(Element) = 1
                                                T100New = True
                                            ElseIf CInt(strEx) < 0 Or CInt(strEx) > 99999 Then
                                                strLog = strLog & strAdd
                                                strLog = strLog & "項目プロパティの［開始］の値が不正だったため、" & "1" & "を設定しました。" & vbCr & vbCr
                                                PropertyArray(Element) = 1
                                                T100New = True
                                            End If
                                        Case 2
                                            If Not IsNumeric(strEx) Then
                                                strLog = strLog & strAdd
                                                strLog = strLog & "項目プロパティの［終了］の値が不正だったため、" & "1" & "を設定しました。" & vbCr & vbCr
                                                PropertyArray(Element) = 1
                                                T100New = True
                                            ElseIf CInt(strEx) < 0 Or CInt(strEx) > 99999 Then
                                                strLog = strLog & strAdd
                                                strLog = strLog & "項目プロパティの［終了］の値が不正だったため、" & "1" & "を設定しました。" & vbCr & vbCr
                                                PropertyArray(Element) = 1
                                                T100New = True
                                            End If
                                        Case 3
                                            If Not IsNumeric(strEx) Then
                                                strLog = strLog & strAdd
                                                strLog = strLog & "項目プロパティの［ステップ］の値が不正だったため、" & "1" & "を設定しました。" & vbCr & vbCr
                                                PropertyArray(Element) = 1
                                                T100New = True
                                            ElseIf CInt(strEx) < 0 Or CInt(strEx) > 99999 Then
                                                strLog = strLog & strAdd
                                                strLog = strLog & "項目プロパティの［ステップ］の値が不正だったため、" & "1" & "を設定しました。" & vbCr & vbCr
                                                PropertyArray(Element) = 1
                                                T100New = True
                                            End If
                                        ' Position 4 is the numeric-output flag. It accepts 0 or
                                        ' 1, and the default 0 is logged as 出力しない.
                                        Case 4
                                            Select Case strEx
                                                Case "0", "1"
                                                Case Else
                                                    strLog = strLog & strAdd
                                                    strLog = strLog & "項目プロパティの［数値出力］の値が不正だったため、" & "出力しない" & "を設定しました。" & vbCr & vbCr
                                                    PropertyArray(Element) = 0
                                                    T100New = True
                                            End Select
                                        ' Position 5 accepts 0 or 1. The default 0 is logged as
                                        ' 標準.
                                        Case 5
                                            Select Case strEx
                                                Case "0", "1"
                                                Case Else
                                                    strLog = strLog & strAdd
                                                    strLog = strLog & "項目プロパティの［簡易出力］の値が不正だったため、" & "標準" & "を設定しました。" & vbCr & vbCr
                                                    PropertyArray(Element) = 0
                                                    T100New = True
                                            End Select
                                        ' The line colour at position 6 has the same default and
                                        ' the same IsNumeric-only test as the other colour
                                        ' elements.
                                        Case 6
                                            If Not IsNumeric(strEx) Then
                                                strLog = strLog & strAdd
                                                strLog = strLog & "項目プロパティの［線色］の値が不正だったため、" & "黒" & "を設定しました。" & vbCr & vbCr
                                                PropertyArray(Element) = &H80000012
                                                T100New = True
                                            End If
                                        Case 7
                                            '（必修）項目値のｽﾀｲﾙ
                                            Select Case strEx
                                                Case "0", "1", "2", "3", "4"
                                                Case Else
                                                    strLog = strLog & strAdd
                                                    strLog = strLog & "項目プロパティの［ｽﾀｲﾙ］の値が不正だったため、" & "項目値を設定なし" & "に設定しました。" & vbCr & vbCr
                                                    PropertyArray(Element) = 0
                                                    T100New = True
                                            End Select
                                        Case 8
                                            Select Case strEx
                                                Case "0", "1", "2", "3", "4", "5", "6", "7"
                                                Case Else
                                                    strLog = strLog & strAdd
                                                    strLog = strLog & "項目プロパティの［線の種類］の値が不正だったため、" & "項目値を実線" & "に設定しました。" & vbCr & vbCr
                                                    PropertyArray(Element) = 0
                                                    T100New = True
                                            End Select
                                        ' Thickness at position 9 uses the same 0 to 1584 bounds
                                        ' as element 17 under lngFie -2. Here the default is 1 for
                                        ' every group.
                                        Case 9
                                            '（必修）項目値の線太さ
                                            If Not IsNumeric(strEx) Then
                                                strLog = strLog & strAdd
                                                strLog = strLog & "項目プロパティの［線太さ］の値が不正だったため、" & "1" & "を設定しました。" & vbCr & vbCr
                                                PropertyArray(Element) = 1
                                                T100New = True
                                            ElseIf CInt(strEx) < 0 Or CInt(strEx) > 1584 Then
                                                strLog = strLog & strAdd
                                                strLog = strLog & "項目プロパティの［線太さ］の値が不正だったため、" & "1" & "を設定しました。" & vbCr & vbCr
                                                PropertyArray(Element) = 1
                                                T100New = True
                                            End If
                                        ' The start and end styles at positions 10 and 11 accept 0
                                        ' to 5, one value more than the style at position 7.
                                        Case 10
                                            '（必修）項目値の始点のｽﾀｲﾙ
                                            Select Case strEx
                                                Case "0", "1", "2", "3", "4", "5"
                                                Case Else
                                                    strLog = strLog & strAdd
                                                    strLog = strLog & "項目プロパティの［始点のｽﾀｲﾙ］の値が不正だったため、" & "項目値を設定なし" & "に設定しました。" & vbCr & vbCr
                                                    PropertyArray(Element) = 0
                                                    T100New = True
                                            End Select
                                        Case 11
                                            '（必修）項目値の終点のｽﾀｲﾙ
                                            Select Case strEx
                                                Case "0", "1", "2", "3", "4", "5"
                                                Case Else
                                                    strLog = strLog & strAdd
                                                    strLog = strLog & "項目プロパティの［終点のｽﾀｲﾙ］の値が不正だったため、" & "項目値を設定なし" & "に設定しました。" & vbCr & vbCr
                                                    PropertyArray(Element) = 0
                                                    T100New = True
                                            End Select
                                        ' The start and end sizes at positions 12 and 13 accept 0
                                        ' to 8. The reset value 0 is logged as 項目値を始点矢印ｻｲｽﾞ1 or
                                        ' 項目値を終点矢印ｻｲｽﾞ1.
                                        Case 12
                                            '（必修）項目値の始点のｻｲｽﾞ
                                            Select Case strEx
                                                Case "0", "1", "2", "3", "4", "5", "6", "7", "8"
                                                Case Else
                                                    strLog = strLog & strAdd
                                                    strLog = strLog & "項目プロパティの［始点のｻｲｽﾞ］の値が不正だったため、" & "項目値を始点矢印ｻｲｽﾞ1" & "に設定しました。" & vbCr & vbCr
                                                    PropertyArray(Element) = 0
                                                    T100New = True
                                            End Select
                                        Case 13
                                            '（必修）項目値の終点のｻｲｽﾞ
                                            Select Case strEx
                                                Case "0", "1", "2", "3", "4", "5", "6", "7", "8"
                                                Case Else
                                                    strLog = strLog & strAdd
                                                    strLog = strLog & "項目プロパティの［終点のｻｲｽﾞ］の値が不正だったため、" & "項目値を終点矢印ｻｲｽﾞ1" & "に設定しました。" & vbCr & vbCr
                                                    PropertyArray(Element) = 0
                                                    T100New = True
                                            End Select
                                    End Select
                                Next
                            Next
                            ' The label blocks are checked after all three groups. When this loop
                            ' ends, the array holds at least 134 elements, since the last index
                            ' read is 133.
                            For intLoop1 = 0 To 2
                                For intLoop2 = 0 To 3
                                    ' The three label blocks have a stride of 10: 110 to 113, 120
                                    ' to 123 and 130 to 133. For example, intLoop1 = 2 and
                                    ' intLoop2 = 3 give 2 * 10 + 3 + 110 = 133. Reaching these
                                    ' indexes grows the array past 105 when the sheet supplied
                                    ' fewer elements.
                                    Element = intLoop1 * 10 + intLoop2 + 110
                                    If Element > PropertyArray.Count - 1 Then
                                        ReDim Preserve PropertyArray(Element)
                                    End If
                                    strEx = PropertyArray(Element)
                                    Select Case intLoop2
                                        ' Position 0 of each block is the flag logged as 作業名を出力する.
                                        ' Positions 1 to 3 are colour, character size and output
                                        ' position.
                                        Case 0
                                            Select Case strEx
                                                ' The label flag uses 0 and -1. An invalid value
                                                ' becomes 0, which is logged as 出力しない.
                                                Case "0", "-1"
                                                Case Else
                                                    strLog = strLog & strAdd
                                                    strLog = strLog & "項目プロパティの［作業名を出力する］の値が不正だったため、" & "出力しない" & "に設定しました。" & vbCr & vbCr
                                                    PropertyArray(Element) = 0
                                                    T100New = True
                                            End Select
                                        Case 1
                                            If Not IsNumeric(strEx) Then
                                                strLog = strLog & strAdd
                                                strLog = strLog & "項目プロパティの［文字色］の値が不正だったため、" & "黒" & "を設定しました。" & vbCr & vbCr
                                                PropertyArray(Element) = &H80000012
                                                T100New = True
                                            End If
                                        ' Character size uses the same range, 0 to 99999, and the
                                        ' same default 8 as the other size elements.
                                        Case 2
                                            If Not IsNumeric(strEx) Then
                                                strLog = strLog & strAdd
                                                strLog = strLog & "項目プロパティの［文字のｻｲｽﾞ］の値が不正だったため、" & "8" & "を設定しました。" & vbCr & vbCr
                                                PropertyArray(Element) = 8
                                                T100New = True
                                            ElseIf CInt(strEx) < 0 Or CInt(strEx) > 99999 Then
                                                strLog = strLog & strAdd
                                                strLog = strLog & "項目プロパティの［文字のｻｲｽﾞ］の値が不正だったため、" & "8" & "を設定しました。" & vbCr & vbCr
                                                PropertyArray(Element) = 8
                                                T100New = True
                                            End If
                                        ' The output position accepts 0 to 2. The default 0 is
                                        ' logged as バーの上に出力する.
                                        Case 3
                                            Select Case strEx
                                                Case "0", "1", "2"
                                                Case Else
                                                    strLog = strLog & strAdd
                                                    strLog = strLog & "項目プロパティの［出力位置］の値が不正だったため、" & "バーの上に出力する" & "に設定しました。" & vbCr & vbCr
                                                    PropertyArray(Element) = 0
                                                    T100New = True
                                            End Select
                                    End Select
                                Next
                            Next
                    End Select
                ' Type 103 has no element 6 check. Its checks start at element 7, and elements 9
                ' to 11 are start, end and step with the range 0 to 99999.
                Case 103
                    ' 出力方法判定処理
                    Element = 7
                    If Element > PropertyArray.Count - 1 Then
                        ReDim Preserve PropertyArray(Element)
                    End If
                    strEx = PropertyArray(Element)
                    Select Case strEx
                        Case "0", "1"
                        Case Else
                            strLog = strLog & strAdd
                            strLog = strLog & "項目プロパティの［経費出力］の値が不正だったため、" & "標準" & "を設定しました。" & vbCr & vbCr
                            PropertyArray(Element) = 0
                            T100New = True
                    End Select
                    ' Element 8 repeats type 100's output-item rule. The default 0 is logged as
                    ' 当初を出力する.
                    Element = 8
                    If Element > PropertyArray.Count - 1 Then
                        ReDim Preserve PropertyArray(Element)
                    End If
                    strEx = PropertyArray(Element)
                    Select Case strEx
                        Case "0", "1", "2"
                        Case Else
                            strLog = strLog & strAdd
                            strLog = strLog & "項目プロパティの［出力項目］の値が不正だったため、" & "当初を出力する" & "に設定しました。" & vbCr & vbCr
                            PropertyArray(Element) = 0
                            T100New = True
                    End Select
                    ' Start, end and step sit at 9 to 11 here and are range-checked. Within one
                    ' call, elements 2 to 4 (IsNumeric only) and 9 to 11 (0 to 99999) therefore
                    ' follow different rules.
                    Element = 9
                    If Element > PropertyArray.Count - 1 Then
                        ReDim Preserve PropertyArray(Element)
                    End If
                    strEx = PropertyArray(Element)
                    If Not IsNumeric(strEx) Then
                        strLog = strLog & strAdd
                        strLog = strLog & "項目プロパティの［開始］の値が不正だったため、" & "1" & "を設定しました。" & vbCr & vbCr
                        PropertyArray(Element) = 1
                        T100New = True
                    ElseIf CInt(strEx) < 0 Or CInt(strEx) > 99999 Then
                        strLog = strLog & strAdd
                        strLog = strLog & "項目プロパティの［開始］の値が不正だったため、" & "1" & "を設定しました。" & vbCr & vbCr
                        PropertyArray(Element) = 1
                        T100New = True
                    End If
                    ' End falls back to 1 here, as under lngFie -2 of type 102, not to 99 as
                    ' element 3 does.
                    Element = 10
                    If Element > PropertyArray.Count - 1 Then
                        ReDim Preserve PropertyArray(Element)
                    End If
                    strEx = PropertyArray(Element)
                    If Not IsNumeric(strEx) Then
                        strLog = strLog & strAdd
                        strLog = strLog & "項目プロパティの［終了］の値が不正だったため、" & "1" & "を設定しました。" & vbCr & vbCr
                        PropertyArray(Element) = 1
                        T100New = True
                    ElseIf CInt(strEx) < 0 Or CInt(strEx) > 99999 Then
                        strLog = strLog & strAdd
                        strLog = strLog & "項目プロパティの［終了］の値が不正だったため、" & "1" & "を設定しました。" & vbCr & vbCr
                        PropertyArray(Element) = 1
                        T100New = True
                    End If
                    Element = 11
                    If Element > PropertyArray.Count - 1 Then
                        ReDim Preserve PropertyArray(Element)
                    End If
                    strEx = PropertyArray(Element)
                    If Not IsNumeric(strEx) Then
                        strLog = strLog & strAdd
                        strLog = strLog & "項目プロパティの［ステップ］の値が不正だったため、" & "1" & "を設定しました。" & vbCr & vbCr
                        PropertyArray(Element) = 1
                        T100New = True
                    ElseIf CInt(strEx) < 0 Or CInt(strEx) > 99999 Then
                        strLog = strLog & strAdd
                        strLog = strLog & "項目プロパティの［ステップ］の値が不正だったため、" & "1" & "を設定しました。" & vbCr & vbCr
                        PropertyArray(Element) = 1
                        T100New = True
                    End If
                    ' Element 101 repeats type 100's rule: 0 to 2, with default 0.
                    Element = 101
                    If Element > PropertyArray.Count - 1 Then
                        ReDim Preserve PropertyArray(Element)
                    End If
                    strEx = PropertyArray(Element)
                    Select Case strEx
                        Case "0", "1", "2"
                        Case Else
                            strLog = strLog & strAdd
                            strLog = strLog & "項目プロパティの［基準明細］の値が不正だったため、" & "当初明細を基準にする" & "に設定しました。" & vbCr & vbCr
                            PropertyArray(Element) = 0
                            T100New = True
                    End Select
                    Element = 102
                    If Element > PropertyArray.Count - 1 Then
                        ReDim Preserve PropertyArray(Element)
                    End If
                    strEx = PropertyArray(Element)
                    ' Element 102 accepts only 0 or 1. Any other value becomes 0, which is logged
                    ' as 直工・経費の明細.
                    Select Case strEx
                        Case "0", "1"
                        Case Else
                            strLog = strLog & strAdd
                            strLog = strLog & "項目プロパティの［対象明細］の値が不正だったため、" & "直工・経費の明細" & "に設定しました。" & vbCr & vbCr
                            PropertyArray(Element) = 0
                            T100New = True
                    End Select
                    Element = 103
                    If Element > PropertyArray.Count - 1 Then
                        ReDim Preserve PropertyArray(Element)
                    End If
                    strEx = PropertyArray(Element)
                    ' Element 103 accepts 0 to 2. An invalid value becomes 0, which is logged as
                    ' 累計を出力しない.
                    Select Case strEx
                        Case "0", "1", "2"
                        Case Else
                            strLog = strLog & strAdd
                            strLog = strLog & "項目プロパティの［累計出力］の値が不正だったため、" & "累計を出力しない" & "に設定しました。" & vbCr & vbCr
                            PropertyArray(Element) = 0
                            T100New = True
                    End Select
                    ' Element 105 gets the same two-stage check as in type 100: IsNumeric, then 0
                    ' to 9999.
                    Element = 105
                    If Element > PropertyArray.Count - 1 Then
                        ReDim Preserve PropertyArray(Element)
                    End If
                    strEx = PropertyArray(Element)
                    If Not IsNumeric(strEx) Then
                        strLog = strLog & strAdd
                        strLog = strLog & "項目プロパティの［出力レベル］の値が不正だったため、" & "0" & "を設定しました。" & vbCr & vbCr
                        PropertyArray(Element) = 0
                        T100New = True
                    ElseIf CInt(strEx) < 0 Or CInt(strEx) > 9999 Then
                        strLog = strLog & strAdd
                        strLog = strLog & "項目プロパティの［出力レベル］の値が不正だったため、" & "0" & "を設定しました。" & vbCr & vbCr
                        PropertyArray(Element) = 0
                        T100New = True
                    End If
                ' Type 104 checks element 6 with the 0 to 2 list and the １セルあたり１ヶ月 message, then
                ' elements 8 to 11, 101 and 105, before the group loop. Element 7 is not checked
                ' for this type.
                Case 104
                    ' 出力方法判定処理
                    Element = 6
                    If Element > PropertyArray.Count - 1 Then
                        ReDim Preserve PropertyArray(Element)
                    End If
                    strEx = PropertyArray(Element)
                    Select Case strEx
                        Case "0", "1", "2"
                        Case Else
                            strLog = strLog & strAdd
                            strLog = strLog & "項目プロパティの［出力方法］の値が不正だったため、" & "１セルあたり１ヶ月" & "に設定しました。" & vbCr & vbCr
                            PropertyArray(Element) = 0
                            T100New = True
                    End Select
                    ' 出力項目判定処理
                    Element = 8
                    ' Element 8 follows type 100's output-item rule, although element 7 between 6
                    ' and 8 is skipped here.
                    If Element > PropertyArray.Count - 1 Then
                        ReDim Preserve PropertyArray(Element)
                    End If
                    strEx = PropertyArray(Element)
                    Select Case strEx
                        Case "0", "1", "2"
                        Case Else
                            strLog = strLog & strAdd
                            strLog = strLog & "項目プロパティの［出力項目］の値が不正だったため、" & "当初を出力する" & "に設定しました。" & vbCr & vbCr
                            PropertyArray(Element) = 0
                            T100New = True
                    End Select
                    ' Elements 9 to 11 follow the same start, end and step rule as type 103: range
                    ' 0 to 99999, default 1.
                    Element = 9
                    If Element > PropertyArray.Count - 1 Then
                        ReDim Preserve PropertyArray(Element)
                    End If
                    strEx = PropertyArray(Element)
                    If Not IsNumeric(strEx) Then
                        strLog = strLog & strAdd
                        strLog = strLog & "項目プロパティの［開始］の値が不正だったため、" & "1" & "を設定しました。" & vbCr & vbCr
                        PropertyArray(Element) = 1
                        T100New = True
                    ElseIf CInt(strEx) < 0 Or CInt(strEx) > 99999 Then
                        strLog = strLog & strAdd
                        strLog = strLog & "項目プロパティの［開始］の値が不正だったため、" & "1" & "を設定しました。" & vbCr & vbCr
                        PropertyArray(Element) = 1
                        T100New = True
                    End If
                    Element = 10
                    If Element > PropertyArray.Count - 1 Then
                        ReDim Preserve PropertyArray(Element)
                    End If
                    strEx = PropertyArray(Element)
                    If Not IsNumeric(strEx) Then
                        strLog = strLog & strAdd
                        strLog = strLog & "項目プロパティの［終了］の値が不正だったため、" & "1" & "を設定しました。" & vbCr & vbCr
                        PropertyArray(Element) = 1
                        T100New = True
                    ElseIf CInt(strEx) < 0 Or CInt(strEx) > 99999 Then
                        strLog = strLog & strAdd
                        strLog = strLog & "項目プロパティの［終了］の値が不正だったため、" & "1" & "を設定しました。" & vbCr & vbCr
                        PropertyArray(Element) = 1
                        T100New = True
                    End If
                    Element = 11
                    If Element > PropertyArray.Count - 1 Then
                        ReDim Preserve PropertyArray(Element)
                    End If
                    strEx = PropertyArray(Element)
                    If Not IsNumeric(strEx) Then
                        strLog = strLog & strAdd
                        strLog = strLog & "項目プロパティの［ステップ］の値が不正だったため、" & "1" & "を設定しました。" & vbCr & vbCr
                        PropertyArray(Element) = 1
                        T100New = True
                    ElseIf CInt(strEx) < 0 Or CInt(strEx) > 99999 Then
                        strLog = strLog & strAdd
                        strLog = strLog & "項目プロパティの［ステップ］の値が不正だったため、" & "1" & "を設定しました。" & vbCr & vbCr
                        PropertyArray(Element) = 1
                        T100New = True
                    End If
                    ' Elements 101 and 105 repeat type 100's rules. After element 105 is read, the
                    ' array holds at least 106 elements, so it already covers the group loop's
                    ' indexes 8 to 59.
                    Element = 101
                    If Element > PropertyArray.Count - 1 Then
                        ReDim Preserve PropertyArray(Element)
                    End If
                    strEx = PropertyArray(Element)
                    Select Case strEx
                        Case "0", "1", "2"
                        Case Else
                            strLog = strLog & strAdd
                            strLog = strLog & "項目プロパティの［基準明細］の値が不正だったため、" & "当初明細を基準にする" & "に設定しました。" & vbCr & vbCr
                            PropertyArray(Element) = 0
                            T100New = True
                    End Select
                    Element = 105
                    If Element > PropertyArray.Count - 1 Then
                        ReDim Preserve PropertyArray(Element)
                    End If
                    strEx = PropertyArray(Element)
                    If Not IsNumeric(strEx) Then
                        strLog = strLog & strAdd
                        strLog = strLog & "項目プロパティの［出力レベル］の値が不正だったため、" & "0" & "を設定しました。" & vbCr & vbCr
                        PropertyArray(Element) = 0
                        T100New = True
                    ElseIf CInt(strEx) < 0 Or CInt(strEx) > 9999 Then
                        strLog = strLog & strAdd
                        strLog = strLog & "項目プロパティの［出力レベル］の値が不正だったため、" & "0" & "を設定しました。" & vbCr & vbCr
                        PropertyArray(Element) = 0
                        T100New = True
                    End If
                    ' This uses the same 19-stride group layout as lngFie -1 in type 102, but with
                    ' different defaults for positions 8, 9 and 11.
                    For intLoop1 = 0 To 2
                        ' The fourteen positions per group cover elements 8 to 21, 27 to 40 and 46
                        ' to 59, as in type 102.
                        For intLoop2 = 0 To 13
                            '「出力項目」「項目名」「再度品」で振り分け
                            Element = intLoop1 * 19 + intLoop2 + 8
                            If Element > PropertyArray.Count - 1 Then
                                ReDim Preserve PropertyArray(Element)
                            End If
                            strEx = PropertyArray(Element)
                            Select Case intLoop2
                                ' In this type, positions 0 to 5 of each group are read but not
                                ' checked. The empty cases leave those values exactly as the sheet
                                ' gave them; only the array growth above can change them, by
                                ' adding a 0.
                                Case 0
                                    ''（必修）項目値の出力
                                Case 1
                                    ''（必修）項目値の開始
                                Case 2
                                    ''（必修）項目値の終了
                                Case 3
                                    ''（必修）項目値のステップ
                                Case 4
                                    ''（必修）項目値の数値出力
                                Case 5
                                    ''（必修）項目値の簡易出力
                                Case 6
                                    ''（必修）項目値の線色
                                    If Not IsNumeric(strEx) Then
                                        ' Colour at position 6 gets the shared default for every
                                        ' group.
                                        strLog = strLog & strAdd
                                        strLog = strLog & "項目プロパティの［線色］の値が不正だったため、" & "黒" & "を設定しました。" & vbCr & vbCr
                                        PropertyArray(Element) = &H80000012
                                        T100New = True
                                    End If
                                Case 7
                                    ''（必修）項目値のｽﾀｲﾙ
                                    Select Case strEx
                                        Case "0", "1", "2", "3", "4"
                                        Case Else
                                            strLog = strLog & strAdd
                                            strLog = strLog & "項目プロパティの［ｽﾀｲﾙ］の値が不正だったため、" & "項目値を設定なし" & "に設定しました。" & vbCr & vbCr
                                            PropertyArray(Element) = 0
                                            T100New = True
                                    End Select
                                Case 8
                                    ''（必修）項目値の線の種類
                                    Select Case strEx
                                        Case "0", "1", "2", "3", "4", "5", "6", "7"
                                        Case Else
                                            strLog = strLog & strAdd
                                            strLog = strLog & "項目プロパティの［線の種類］の値が不正だったため、" & "項目値を" & Choose(intLoop1 + 1, "実線", "点線（角）", "実線") & "に設定しました。" & vbCr & vbCr
                                            ' The default line type depends on the group. Groups 0
                                            ' and 2 get 0, and group 1 gets 2. The Choose text in
                                            ' the log line above lists them in the same order, so
                                            ' the two must be changed together.
                                            Select Case intLoop1
                                                Case 0, 2
                                                    PropertyArray(Element) = 0
                                                Case 1
                                                    PropertyArray(Element) = 2
                                            End Select
                                            T100New = True
                                    End Select
                                Case 9
                                    ''（必修）項目値の線太さ
                                    If Not IsNumeric(strEx) Then
                                        strLog = strLog & strAdd
                                        strLog = strLog & "項目プロパティの［線太さ］の値が不正だったため、" & Choose(intLoop1 + 1, "1", "1", "2") & "を設定しました。" & vbCr & vbCr
                                        ' Group 2 defaults to a thickness of 2, while groups 0 and
                                        ' 1 default to 1. The Choose text in the log line above
                                        ' must stay in step with this.
                                        Select Case intLoop1
                                            Case 0, 1
                                                PropertyArray(Element) = 1
                                            Case 2
                                                PropertyArray(Element) = 2
                                        End Select
                                        T100New = True
                                    ElseIf CInt(strEx) < 0 Or CInt(strEx) > 1584 Then
                                        ' The second branch repeats the group-dependent default.
                                        ' For example, 2000 becomes 2 in group 2 and 1 in groups 0
                                        ' and 1.
                                        strLog = strLog & strAdd
                                        strLog = strLog & "項目プロパティの［線太さ］の値が不正だったため、" & Choose(intLoop1 + 1, "1", "1", "2") & "を設定しました。" & vbCr & vbCr
                                        Select Case intLoop1
                                            Case 0, 1
                                                PropertyArray(Element) = 1
                                            Case 2
                                                PropertyArray(Element) = 2
                                        End Select
                                        T100New = True
                                    End If
                                ' In this type the start style at position 10 still falls back to
                                ' 0, while the end style at position 11 falls back to 1.
                                Case 10
                                    ''（必修）項目値の始点のｽﾀｲﾙ
                                    Select Case strEx
                                        Case "0", "1", "2", "3", "4", "5"
                                        Case Else
                                            strLog = strLog & strAdd
                                            strLog = strLog & "項目プロパティの［始点のｽﾀｲﾙ］の値が不正だったため、" & "項目値を設定なし" & "に設定しました。" & vbCr & vbCr
                                            PropertyArray(Element) = 0
                                            T100New = True
                                    End Select
                                Case 11
                                    ''（必修）項目値の終点のｽﾀｲﾙ
                                    Select Case strEx
                                        Case "0", "1", "2", "3", "4", "5"
                                        Case Else
                                            strLog = strLog & strAdd
                                            strLog = strLog & "項目プロパティの［終点のｽﾀｲﾙ］の値が不正だったため、" & "項目値を矢印" & "に設定しました。" & vbCr & vbCr
                                            ' In this type the end-point style defaults to 1,
                                            ' which is logged as 矢印. The other types default it to
                                            ' 0.
                                            PropertyArray(Element) = 1
                                            T100New = True
                                    End Select
                                ' The start and end sizes use the same 0 to 8 list and default 0
                                ' as in types 102 and 105.
                                Case 12
                                    ''（必修）項目値の始点のｻｲｽﾞ
                                    Select Case strEx
                                        Case "0", "1", "2", "3", "4", "5", "6", "7", "8"
                                        Case Else
                                            strLog = strLog & strAdd
                                            strLog = strLog & "項目プロパティの［始点のｻｲｽﾞ］の値が不正だったため、" & "項目値を始点矢印ｻｲｽﾞ1" & "に設定しました。" & vbCr & vbCr
                                            PropertyArray(Element) = 0
                                            T100New = True
                                    End Select
                                Case 13
                                    ''（必修）項目値の終点のｻｲｽﾞ
                                    Select Case strEx
                                        Case "0", "1", "2", "3", "4", "5", "6", "7", "8"
                                        Case Else
                                            strLog = strLog & strAdd
                                            strLog = strLog & "項目プロパティの［終点のｻｲｽﾞ］の値が不正だったため、" & "項目値を終点矢印ｻｲｽﾞ1" & "に設定しました。" & vbCr & vbCr
                                            PropertyArray(Element) = 0
                                            T100New = True
                                    End Select
                            End Select
                        Next
                    Next
                    ' Elements 60 to 66 are flags that use 0 and -1. Unlike most defaults in this
                    ' function, an invalid flag is set to -1, which is logged as 出力する. The label
                    ' in the log comes from Choose(intLoop1 + 1, ...), so the label list and the
                    ' element order must stay in step.
                    For intLoop1 = 0 To 6              '作業名、作業日数、最早結合時刻、最遅結合時刻、全余裕、自由余裕、ｲﾍﾞﾝﾄ番号
                        ' The flags follow directly after group 2's last element, 59. For example,
                        ' intLoop1 = 6 gives 66, which is labelled イベント番号 in the Choose list.
                        Element = intLoop1 + 60
                        If Element > PropertyArray.Count - 1 Then
                            ReDim Preserve PropertyArray(Element)
                        End If
                        strEx = PropertyArray(Element)
                        ' A slot that the growth guard added holds 0, which is accepted. A missing
                        ' flag therefore stays 0, even though an invalid flag is reset to -1.
                        Select Case strEx
                            Case "0", "-1"
                            Case Else
                                strLog = strLog & strAdd
                                ' The log text is assembled from Choose, so a new flag element
                                ' needs a matching label added at the same position in the list.
                                strLog = strLog & "項目プロパティの［" & Choose(intLoop1 + 1, "作業名", "作業日数", "最早結合時刻", "最遅結合時刻", "全余裕", "自由余裕", "イベント番号") & "を出力する］の値が不正だったため、" & "出力する" & "に設定しました。" & vbCr & vbCr
                                PropertyArray(Element) = -1
                                T100New = True
                        End Select
                    Next
                    ' The event size accepts 0 to 99999, and the default is 16.
                    Element = 67
                    If Element > PropertyArray.Count - 1 Then
                        ReDim Preserve PropertyArray(Element)
                    End If
                    ' For example, 100000 or -1 is reset to 16, while 0 and 99999 pass.
                    strEx = PropertyArray(Element)
                    If Not IsNumeric(strEx) Then
                        strLog = strLog & strAdd
                        strLog = strLog & "項目プロパティの［ｲﾍﾞﾝﾄの大きさ］の値が不正だったため、" & "16" & "を設定しました。" & vbCr & vbCr
                        PropertyArray(Element) = 16
                        T100New = True
                    ElseIf CInt(strEx) < 0 Or CInt(strEx) > 99999 Then
                        strLog = strLog & strAdd
                        strLog = strLog & "項目プロパティの［ｲﾍﾞﾝﾄの大きさ］の値が不正だったため、" & "16" & "を設定しました。" & vbCr & vbCr
                        PropertyArray(Element) = 16
                        T100New = True
                    End If
                    ' Element 68 is a character size from 0 to 99999 with default 8. Type 105
                    ' checks the same element with the same rule.
                    Element = 68
                    If Element > PropertyArray.Count - 1 Then
                        ReDim Preserve PropertyArray(Element)
                    End If
                    strEx = PropertyArray(Element)
                    If Not IsNumeric(strEx) Then
                        strLog = strLog & strAdd
                        strLog = strLog & "項目プロパティの［文字のｻｲｽﾞ］の値が不正だったため、" & "8" & "を設定しました。" & vbCr & vbCr
                        PropertyArray(Element) = 8
                        T100New = True
                    ElseIf CInt(strEx) < 0 Or CInt(strEx) > 99999 Then
                        strLog = strLog & strAdd
                        strLog = strLog & "項目プロパティの［文字のｻｲｽﾞ］の値が不正だったため、" & "8" & "を設定しました。" & vbCr & vbCr
                        PropertyArray(Element) = 8
                        T100New = True
                    End If
                ' Type 105 checks element 6 against the 0 to 2 list, but logs the reset as 標準,
                ' like the shared rule set, not １セルあたり１ヶ月 as types 101, 102 and 104 do.
                Case 105
                    ' 出力方法判定処理
                    Element = 6
                    If Element > PropertyArray.Count - 1 Then
                        ReDim Preserve PropertyArray(Element)
                    End If
                    strEx = PropertyArray(Element)
                    Select Case strEx
                        Case "0", "1", "2"
                        Case Else
                            strLog = strLog & strAdd
                            strLog = strLog & "項目プロパティの［出力方法］の値が不正だったため、" & "標準" & "に設定しました。" & vbCr & vbCr
                            PropertyArray(Element) = 0
                            T100New = True
                    End Select
                    ' Type 105 uses the same group layout, but positions 1 to 3 are left
                    ' unchecked.
                    For intLoop1 = 0 To 2
                        For intLoop2 = 0 To 13
                            '「出力項目」「項目名」「再度品」で振り分け
                            Element = intLoop1 * 19 + intLoop2 + 8
                            ' In type 105 only elements up to 6 have been read before this loop,
                            ' so this guard can grow the array here, up to index 59 by the end of
                            ' group 2.
                            If Element > PropertyArray.Count - 1 Then
                                ReDim Preserve PropertyArray(Element)
                            End If
                            strEx = PropertyArray(Element)
                            Select Case intLoop2
                                ' In type 105, position 0 of each group is a 0 / -1 flag and
                                ' position 5 takes 0 to 3. In types 102 and 104, the same
                                ' positions take 0 to 3 and 0 to 1 with different meanings, so the
                                ' checks cannot be shared between types.
                                Case 0
                                    ''（必修）項目値の出力
                                    Select Case strEx
                                        ' The text "-1" is what a stored -1 converts to, so that
                                        ' value matches the list.
                                        Case "0", "-1"
                                        Case Else
                                            strLog = strLog & strAdd
                                            strLog = strLog & "項目プロパティの［" & Choose(intLoop1 + 1, "当初", "変更", "実施") & "を出力する］の値が不正だったため、" & "当初を出力" & Choose(intLoop1 + 1, "する", "しない", "しない") & "に設定しました。" & vbCr & vbCr
                                            ' This element uses 0 and -1 rather than 0 and 1, so
                                            ' no Math.Abs is applied. CInt(intLoop1 = 0) gives -1
                                            ' for group 0 and 0 for groups 1 and 2, and both
                                            ' values are in the accepted list above. The log
                                            ' wording built by Choose follows the same group
                                            ' order.
                                            PropertyArray(Element) = CInt(intLoop1 = 0)
                                            T100New = True
                                    End Select
                                Case 1
                                    ''（必修）項目値の開始
                                Case 2
                                    ''（必修）項目値の終了
                                Case 3
                                    ''（必修）項目値のステップ
                                Case 4
                                    ''（必修）項目値の数値出力
                                    Select Case strEx
                                        ' Position 4 follows the numeric-output rule of type 102:
                                        ' 0 or 1, with default 0 logged as 出力しない.
                                        Case "0", "1"
                                        Case Else
                                            strLog = strLog & strAdd
                                            strLog = strLog & "項目プロパティの［数値出力］の値が不正だったため、" & "出力しない" & "を設定しました。" & vbCr & vbCr
                                            PropertyArray(Element) = 0
                                            T100New = True
                                    End Select
                                Case 5
                                    ''（必修）項目値の数値出力位置
                                    Select Case strEx
                                        ' Position 5 accepts 0 to 3. The default 0 is logged as
                                        ' 折れ点の左上.
                                        Case "0", "1", "2", "3"
                                        Case Else
                                            strLog = strLog & strAdd
                                            strLog = strLog & "項目プロパティの［数値出力位置］の値が不正だったため、" & "折れ点の左上" & "を設定しました。" & vbCr & vbCr
                                            PropertyArray(Element) = 0
                                            T100New = True
                                    End Select
                                Case 6
                                    ''（必修）項目値の線色
                                    If Not IsNumeric(strEx) Then
                                        strLog = strLog & strAdd
                                        strLog = strLog & "項目プロパティの［線色］の値が不正だったため、" & "黒" & "を設定しました。" & vbCr & vbCr
                                        PropertyArray(Element) = &H80000012
                                        T100New = True
                                    End If
                                Case 7
                                    ''（必修）項目値のｽﾀｲﾙ
                                    Select Case strEx
                                        Case "0", "1", "2", "3", "4"
                                        Case Else
                                            strLog = strLog & strAdd
                                            strLog = strLog & "項目プロパティの［ｽﾀｲﾙ］の値が不正だったため、" & "項目値を設定なし" & "に設定しました。" & vbCr & vbCr
                                            PropertyArray(Element) = 0
                                            T100New = True
                                    End Select
                                Case 8
                                    ''（必修）項目値の線の種類
                                    Select Case strEx
                                        Case "0", "1", "2", "3", "4", "5", "6", "7"
                                        Case Else
                                            strLog = strLog & strAdd
                                            strLog = strLog & "項目プロパティの［線の種類］の値が不正だったため、" & "項目値を実線" & "に設定しました。" & vbCr & vbCr
                                            PropertyArray(Element) = 0
                                            T100New = True
                                    End Select
                                ' Thickness has the same 0 to 1584 bounds, with default 1 for
                                ' every group, unlike type 104 where group 2 defaults to 2.
                                Case 9
                                    ''（必修）項目値の線太さ
                                    If Not IsNumeric(strEx) Then
                                        strLog = strLog & strAdd
                                        strLog = strLog & "項目プロパティの［線太さ］の値が不正だったため、" & "1" & "を設定しました。" & vbCr & vbCr
                                        PropertyArray(Element) = 1
                                        T100New = True
                                    ElseIf CInt(strEx) < 0 Or CInt(strEx) > 1584 Then
                                        strLog = strLog & strAdd
                                        strLog = strLog & "項目プロパティの［線太さ］の値が不正だったため、" & "1" & "を設定しました。" & vbCr & vbCr
                                        PropertyArray(Element) = 1
                                        T100New = True
                                    End If
                                Case 10
                                    ''（必修）項目値の始点のｽﾀｲﾙ
                                    Select Case strEx
                                        Case "0", "1", "2", "3", "4", "5"
                                        Case Else
                                            strLog = strLog & strAdd
                                            strLog = strLog & "項目プロパティの［始点のｽﾀｲﾙ］の値が不正だったため、" & "項目値を設定なし" & "に設定しました。" & vbCr & vbCr
                                            PropertyArray(Element) = 0
                                            T100New = True
                                    End Select
                                ' The end style here falls back to 0 and is logged as 項目値を設定なし,
                                ' while type 104 stores 1 for the same position.
                                Case 11
                                    ''（必修）項目値の終点のｽﾀｲﾙ
                                    Select Case strEx
                                        Case "0", "1", "2", "3", "4", "5"
                                        Case Else
                                            strLog = strLog & strAdd
                                            strLog = strLog & "項目プロパティの［終点のｽﾀｲﾙ］の値が不正だったため、" & "項目値を設定なし" & "に設定しました。" & vbCr & vbCr
                                            PropertyArray(Element) = 0
                                            T100New = True
                                    End Select
                                Case 12
                                    ''（必修）項目値の始点のｻｲｽﾞ
                                    Select Case strEx
                                        Case "0", "1", "2", "3", "4", "5", "6", "7", "8"
                                        Case Else
                                            strLog = strLog & strAdd
                                            strLog = strLog & "項目プロパティの［始点のｻｲｽﾞ］の値が不正だったため、" & "項目値を始点矢印ｻｲｽﾞ1" & "に設定しました。" & vbCr & vbCr
                                            PropertyArray(Element) = 0
                                            T100New = True
                                    End Select
                                Case 13
                                    ''（必修）項目値の終点のｻｲｽﾞ
                                    Select Case strEx
                                        Case "0", "1", "2", "3", "4", "5", "6", "7", "8"
                                        Case Else
                                            strLog = strLog & strAdd
                                            strLog = strLog & "項目プロパティの［終点のｻｲｽﾞ］の値が不正だったため、" & "項目値を終点矢印ｻｲｽﾞ1" & "に設定しました。" & vbCr & vbCr
                                            PropertyArray(Element) = 0
                                            T100New = True
                                    End Select
                            End Select
                        Next
                    Next
                    ' Element 68 is the character size, as in type 104: range 0 to 99999, default
                    ' 8.
                    Element = 68
                    ' Element 68 is read after the group loop, which ended at 59. If the sheet
                    ' gave fewer elements, this guard grows the array to 68, adding elements 60 to
                    ' 67 as 0, and type 105 does not check them.
                    If Element > PropertyArray.Count - 1 Then
                        ReDim Preserve PropertyArray(Element)
                    End If
                    strEx = PropertyArray(Element)
                    If Not IsNumeric(strEx) Then
                        strLog = strLog & strAdd
                        strLog = strLog & "項目プロパティの［文字のｻｲｽﾞ］の値が不正だったため、" & "8" & "を設定しました。" & vbCr & vbCr
                        PropertyArray(Element) = 8
                        T100New = True
                    ElseIf CInt(strEx) < 0 Or CInt(strEx) > 99999 Then
                        strLog = strLog & strAdd
                        strLog = strLog & "項目プロパティの［文字のｻｲｽﾞ］の値が不正だったため、" & "8" & "を設定しました。" & vbCr & vbCr
                        PropertyArray(Element) = 8
                        T100New = True
                    End If
                    ' The graph range in cells is only tested with IsNumeric and has no range
                    ' check. A non-numeric value becomes 10.
                    Element = 104
                    ' Element 104 is read last. Reaching it can grow the array from 68 to 104,
                    ' which leaves 69 to 103 as 0. For type 105 it is the only element above 68
                    ' that is checked.
                    If Element > PropertyArray.Count - 1 Then
                        ReDim Preserve PropertyArray(Element)
                    End If
                    strEx = PropertyArray(Element)
                    If Not IsNumeric(strEx) Then
                        strLog = strLog & strAdd
                        strLog = strLog & "項目プロパティの［ｸﾞﾗﾌ範囲(ｾﾙ)］の値が不正だったため、" & "10" & "を設定しました。" & vbCr & vbCr
                        PropertyArray(Element) = 10
                        T100New = True
                    End If
            End Select
        End If

    End Function

End Module
