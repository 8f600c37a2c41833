' Converts T124 damage-charge rows into KensakuTaisyoMeisai_Model, and converts that model into a
' Row_Select_検索結果_基礎単価 for the search results. The first step fixes A006 to "H", fills placeholder
' spaces and stores the unit as a 単位 entry in the M900 parameter string. The second step reads the
' hierarchy name, unit and unit-price code back out of M900 with DalviLin.PrmGet. The
' machine-operation view model delegates its second step here, so changes affect both. Both
' methods log exceptions and return Nothing.
Imports DalvoNor.Model.DataSet_Hyoujyun
Imports DalvoNor.Model.DataSet_User
Imports FenleTra.Common.ObraNex
Imports DalvoNor.Model

''' <summary>
''' 損料単価用のViewModel。
''' viewModel_単価_データ設定より分離。
''' 2020/09/16
''' </summary>
''' <remarks></remarks>
Public Class ViewModel_マスター検索_損料単価
    Inherits ViewModel_マスター検索
    Public Sub New()
        MyBase.New()
        _検索対象_明細_ModelName = "T124_損料単価_明細"

    End Sub

    ''' <summary>
    ''' T124row->KensakuTaisyoMeisai_Model
    ''' </summary>
    ''' <param name="row_T124"></param>
    ''' <returns></returns>
    Public Function DataSetRow_To_KensakuTaisyoMeisai_Model(ByVal row_T124 As DataSet_Hyoujyun.T124Row) As Model.KensakuTaisyoMeisai_Model

        Try

            Const [cSTR] As String = "単位"
            Const cSTR2 As String = "階層"
            Const cSTR4 As String = "コード"

            Dim return_KensakuTaisyoMeisai_Model As New Model.KensakuTaisyoMeisai_Model
            Dim _dalviLin As New DalviLin

            'Model.KensakuTaisyoMeisai_Model へ当てはめ。
            '----------------
            return_KensakuTaisyoMeisai_Model.L001 = " " '0以外の何か。
            ' L001 later becomes Kaisou_ID in the reverse conversion, so rows from this method
            ' carry a single space there.
            return_KensakuTaisyoMeisai_Model.L002 = " " '0以外の何か。

            return_KensakuTaisyoMeisai_Model.D000 = row_T124.D000_運用開始年月
            return_KensakuTaisyoMeisai_Model.D001 = row_T124.D001_有効終了年月
            return_KensakuTaisyoMeisai_Model.A006 = "H"
            return_KensakuTaisyoMeisai_Model.A007 = "0"
            return_KensakuTaisyoMeisai_Model.A008 = " " 'DataGridViewで要素が消えてしまうので値あり。

            If row_T124.IsA004_損料単価標準IDNull = False Then
                return_KensakuTaisyoMeisai_Model.A010 = row_T124.A004_損料単価標準ID
            End If

            If row_T124.IsA011_名称Null = False Then '= False 2015/2/20
                return_KensakuTaisyoMeisai_Model.名称 = row_T124.A011_名称
            End If

            If row_T124.IsA012_規格Null = False Then
                return_KensakuTaisyoMeisai_Model.名称 = return_KensakuTaisyoMeisai_Model.名称 & vbCrLf & row_T124.A012_規格
            End If


            If row_T124.IsA014_単位Null = False Then
                return_KensakuTaisyoMeisai_Model.単位 = row_T124.A014_単位
                ' With a null unit no 単位 entry is added to M900, so the reverse conversion's 単位
                ' depends only on whatever M900 already held.
                return_KensakuTaisyoMeisai_Model.M900 = _dalviLin.PrmSet(return_KensakuTaisyoMeisai_Model.M900, [cSTR] & "=" & return_KensakuTaisyoMeisai_Model.単位) '★取得項目に「単位」追加しない理由
            End If

            Return return_KensakuTaisyoMeisai_Model

        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            Return Nothing
        End Try

    End Function


    Public Overrides Function KensakuTaisyoMeisai_Model_To_Row_Select_検索結果(ByVal row_KensakuTaisyoMeisai_Model As Model.KensakuTaisyoMeisai_Model) As Model.Row_Select_検索結果

        Try

            Const [cSTR] As String = "単位"
            Const cSTR2 As String = "階層"
            Const cSTR4 As String = "コード"

            ' The derived basic-price row is returned through the base Row_Select_検索結果 type.
            Dim return_row As New Model.Row_Select_検索結果_基礎単価
            Dim _dalviLin As New DalviLin

            '========================================================================================
            '関数名
            '   --
            '概要
            '	Row_Select_検索結果を、Row_Select_Baseの派生クラス(Row_Select_Baseを返す。
            '処理
            '   --
            '戻り値
            '   --
            '========================================================================================

            return_row.bln金入りDB検索結果 = 金入りDBからの検索結果か否か(row_KensakuTaisyoMeisai_Model)

            ' Neither converter in this class writes the 階層 key, so 階層名 comes from M900 content
            ' that was set elsewhere.
            return_row.階層名 = _dalviLin.PrmGet(row_KensakuTaisyoMeisai_Model.M900, cSTR2)

            return_row.Kaisou_ID = row_KensakuTaisyoMeisai_Model.L001
            return_row.ID = row_KensakuTaisyoMeisai_Model.A010

            return_row.Kubun = row_KensakuTaisyoMeisai_Model.A006
            ' ResourceName mirrors Kubun, e.g. "H" for T124 rows and "J" for T154 rows.
            return_row.ResourceName = return_row.Kubun
            return_row.HyoujyunUser = row_KensakuTaisyoMeisai_Model.A007
            return_row.Type = row_KensakuTaisyoMeisai_Model.A008
            If IsNothing(row_KensakuTaisyoMeisai_Model.名称) Then
                return_row.Name = ""
            Else
                ' Stored names use the markers [改行] and [タブ], which are turned back into CRLF and
                ' tab; a null name becomes an empty string.
                return_row.Name = row_KensakuTaisyoMeisai_Model.名称.Replace("[改行]", vbCrLf).Replace("[タブ]", vbTab)
            End If
            return_row.単位 = _dalviLin.PrmGet(row_KensakuTaisyoMeisai_Model.M900, [cSTR]) '★取得項目に「単位」追加しない理由

            return_row.Memo = row_KensakuTaisyoMeisai_Model.予備2


            ' Widening converts every half-width character in M900 to full width, semicolons
            ' included; the next line restores only the semicolon before the コード lookup.
            Dim sMoji As String = StrConv(row_KensakuTaisyoMeisai_Model.M900, VbStrConv.Wide)
            sMoji = sMoji.Replace("；", ";")
            return_row.単価コード = _dalviLin.PrmGet(sMoji, cSTR4)
            ' A blank or missing code falls back to ID (A010); otherwise the code, now full width
            ' after widening, is narrowed back, e.g. "２２３４" becomes "2234".
            If String.IsNullOrWhiteSpace(return_row.単価コード) = True Then
                return_row.単価コード = return_row.ID '寒冷地は単価コードなし。2020/08/31
            Else

                '2020/06/19 2020"４社統合"項目 =================================
                '"単価コード=2234XXXX 1；単価のみ" においてコードに全角が入るケースあり。
                '単価コード=２２３４XXXX 1；単価のみ のとき半角にする。
                return_row.単価コード = StrConv(return_row.単価コード, VbStrConv.Narrow)

            End If

            ' The fallback to ID is checked again after the narrowing conversion.
            If String.IsNullOrWhiteSpace(return_row.単価コード) = True Then
                return_row.単価コード = return_row.ID '2020/08/31
            End If

            ' A ポイント value that cannot convert to Decimal throws here and ends in the Catch, which
            ' returns Nothing.
            return_row.ポイント = CType(row_KensakuTaisyoMeisai_Model.ポイント, Decimal)
            ' obj refers back to the row itself.
            return_row.obj = return_row

            Return return_row

        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            Return Nothing
        End Try

    End Function

End Class
