' Maps a T154 machine-operation price-table row into the shared KensakuTaisyoMeisai_Model used by
' the master search, and hands the reverse mapping to the damage-charge view model. The row's name
' and spec are joined with a line break. Its unit goes both into 単位 and into the M900 parameter
' string through DalviLin.PrmSet. A006 is fixed to "J".
Imports DalvoNor.Model.DataSet_Hyoujyun
Imports FenleTra.Common.ObraNex
Imports DalvoNor.Model

''' <summary>
''' 単価表_機械運転用のViewModel。
''' viewModel_単価_データ設定より分離。
''' 2020/09/17
''' </summary>
''' <remarks></remarks>
Public Class ViewModel_マスター検索_単価表_機械運転
    Inherits ViewModel_マスター検索

    Public Sub New()
        MyBase.New()
        _検索対象_明細_ModelName = "T154_単価表_機械運転_明細"
    End Sub

    ''' <summary>
    ''' T154row->KensakuTaisyoMeisai_Model
    ''' </summary>
    ''' <param name="row_T154"></param>
    ''' <returns></returns>
    Public Function DataSetRow_To_KensakuTaisyoMeisai_Model(ByVal row_T154 As DataSet_Hyoujyun.T154Row) As Model.KensakuTaisyoMeisai_Model

        Try

            '----- 単位出力は専用処理変更(2020/10/01) -----

            Const cSTR4 As String = "コード"

            Dim return_KensakuTaisyoMeisai_Model As New Model.KensakuTaisyoMeisai_Model
            Dim _dalviLin As New DalviLin

            'Model.KensakuTaisyoMeisai_Model へ当てはめ。
            '----------------
            return_KensakuTaisyoMeisai_Model.D000 = row_T154.D000_運用開始年月
            return_KensakuTaisyoMeisai_Model.D001 = row_T154.D001_有効終了年月
            If row_T154.IsA004_単価表標準IDNull = False Then
                return_KensakuTaisyoMeisai_Model.A010 = row_T154.A004_単価表標準ID
            End If
            return_KensakuTaisyoMeisai_Model.A006 = "J"
            return_KensakuTaisyoMeisai_Model.A007 = "0"

            ' A008 takes the third character (index 2) of the count ID, e.g. "12X34" gives "X";
            ' IDs of two characters or fewer leave A008 unset.
            If row_T154.A000_単価表カウントID.Length > 2 Then
                Dim s As String = row_T154.A000_単価表カウントID.Substring(2, 1)
                return_KensakuTaisyoMeisai_Model.A008 = s 'origin
            End If

            If row_T154.IsA011_名称Null = False Then '= False 2015/2/20
                return_KensakuTaisyoMeisai_Model.名称 = row_T154.A011_名称
            End If

            If row_T154.IsA012_規格Null = False Then
                ' When 名称 is null but 規格 is not, VB concatenation treats Nothing as empty, so the
                ' name begins with the line break.
                return_KensakuTaisyoMeisai_Model.名称 = return_KensakuTaisyoMeisai_Model.名称 & vbCrLf & row_T154.A012_規格
            End If


            If row_T154.IsA014_単位Null = False Then
                return_KensakuTaisyoMeisai_Model.単位 = row_T154.A014_単位
                return_KensakuTaisyoMeisai_Model.M900 = _dalviLin.PrmSet(return_KensakuTaisyoMeisai_Model.M900, "単位=" & return_KensakuTaisyoMeisai_Model.単位) '★取得項目に「単位」追加しない理由2016/6/15
            Else
                ' A null unit still writes the key with an empty value, so M900 always carries 単位
                ' here, unlike the T124 conversion.
                return_KensakuTaisyoMeisai_Model.M900 = _dalviLin.PrmSet(return_KensakuTaisyoMeisai_Model.M900, "単位=")
            End If


            Return return_KensakuTaisyoMeisai_Model

        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            ' Failures are logged to both the event log and the file log and yield Nothing, which
            ' callers must check for.
            Return Nothing
        End Try

    End Function


    Public Overrides Function KensakuTaisyoMeisai_Model_To_Row_Select_検索結果(ByVal row_KensakuTaisyoMeisai_Model As Model.KensakuTaisyoMeisai_Model) As Model.Row_Select_検索結果
        ' A new ViewModel_マスター検索_損料単価 is built on each call, so its constructor and the base
        ' constructor run every time; the "J" in A006 passes through to Kubun unchanged.
        Return New ViewModel_マスター検索_損料単価().KensakuTaisyoMeisai_Model_To_Row_Select_検索結果(row_KensakuTaisyoMeisai_Model)
        'ViewModel_マスター検索_損料単価の処理となんら変わらないため、デリゲートする。20210301

    End Function

End Class
