Imports DalvoNor.Model

Partial Public Class ViewModel_T031_設計書_積算_SagyoDS
    Inherits ViewModel_T031_設計書_積算

    ''' <summary>
    ''' Makes the U031 row of this document and 積算ID active. False when there is none.
    ''' </summary>
    Protected Overrides Function 積算DatasetChange(arg積算ID As Integer) As Boolean
        ' The row is looked up by this object's 設計書No together with the given 積算ID. When there is
        ' no match, the method returns before changing anything, so the previous active row and
        ' 積算ID stay in effect.
        Dim dr = getDataSetRow_L001(arg積算ID)
        If dr Is Nothing Then Return False
        ' The setters below that take no L001 argument write straight to active_DatasetRow. They
        ' therefore land on the row chosen here, and they need a successful call to this method
        ' before they are used.
        active_DatasetRow = dr
        積算ID = arg積算ID
        Return True
    End Function

    Private Function getDataSetRow_L001(L001 As Integer) As DataSet_Sagyo.U031Row
        ' 設計書No goes through CInt before the comparison. FirstOrDefault gives Nothing when no row
        ' of this document and estimate is loaded, and the first row in table order when several
        ' match.
        Return _dsSagyo.U031.FirstOrDefault(Function(c) c.L000_設計書No = CInt(設計書No) AndAlso c.L001_積算No = L001)
    End Function

#Region "Properyの変更"
    ' The values are written in the stored form that SetInstance_from_DataSet_Sub reads back.
    Protected Overrides Sub PropertyChange_T031_A010_工事費番号(L001 As Integer, セットする文字 As String)
        ' Setters that take L001 look up their own row on every call, so they can write to a row
        ' other than the active one. When no row is found, the value is dropped silently.
        Dim dr = getDataSetRow_L001(L001)
        If dr IsNot Nothing Then dr.A010_経費近接項目_子設計書基本情報_子設計書番号 = セットする文字
    End Sub

    Protected Overrides Sub PropertyChange_T031_A017_工事費名(L001 As Integer, セットする文字 As String)
        Dim dr = getDataSetRow_L001(L001)
        If dr IsNot Nothing Then dr.A017_予備_子設計書基本情報_工事名称1 = セットする文字
    End Sub

    Protected Overrides Sub PropertyChange_T031_A030グループ名(L001 As Integer, セットする文字 As String)
        Dim dr = getDataSetRow_L001(L001)
        If dr IsNot Nothing Then dr.A030_機械運転_明細数量端数処理1_損料 = セットする文字
    End Sub

    Protected Overrides Sub PropertyChange_T031_A035_発注者マスター_階層(セットする文字 As String)
        ' No lookup is done here, so the value always goes into whichever U031 row 積算DatasetChange
        ' last made active.
        active_DatasetRow.A035_A_予備2 = セットする文字
    End Sub

    Protected Overrides Sub PropertyChange_T031_A036_発注者マスター(セットする文字 As String)
        active_DatasetRow.A036_A_予備3 = セットする文字
    End Sub

    Protected Overrides Sub PropertyChange_T031_A037_単価適用日(単価適用日 As Integer)
        ' The integer is kept in a text column as its decimal string, e.g. 123 is stored as "123".
        active_DatasetRow.A037_A_予備4 = 単価適用日.ToString
    End Sub

    Protected Overrides Sub PropertyChange_T031_A039_単価地区(単価地区 As String)
        active_DatasetRow.A039_A_予備6 = 単価地区
    End Sub

    Protected Overrides Sub PropertyChange_T031_D000_歩掛年月日(歩掛年月日 As Date)
        ' Unlike the text columns, this column and the 経費区分 date and number columns below take
        ' typed values directly.
        active_DatasetRow.D000_対象年月日 = 歩掛年月日
    End Sub

    Protected Overrides Sub PropertyChange_T031_M025_歩掛年月日_履歴(歩掛年月日_履歴 As String)
        active_DatasetRow.M025_M_予備5 = 歩掛年月日_履歴
    End Sub

    Protected Overrides Sub PropertyChange_T031_A042_計算設定マスター(L001 As Integer, セットする文字 As String)
        Dim dr = getDataSetRow_L001(L001)
        If dr IsNot Nothing Then dr.A042_A_予備9 = セットする文字
    End Sub

    ''' <summary>U031 has no column for the master's date (the master keeps it in M900_M_予備9).</summary>
    Protected Overrides Sub PropertyChange_T031_M900_計算設定マスター_更新日(L001 As Integer, セットする文字 As String)
    End Sub

    Protected Overrides Sub PropertyChange_T031_A015_単価パターン名(L001 As Integer, セットする文字 As String)
        Dim dr = getDataSetRow_L001(L001)
        If dr IsNot Nothing Then dr.A015_単価パターン名称_子設計書基本情報_事業者名 = セットする文字
    End Sub

    ''' <summary>U031 has no column for the pattern's date (the master keeps it in M900_M_予備9).</summary>
    Protected Overrides Sub PropertyChange_T031_M900_単価パターン_更新日(L001 As Integer, セットする文字 As String)
    End Sub

    Protected Overrides Sub PropertyChange_T031_A044_経費区分マスター_階層(L001 As Integer, セットする文字 As String)
        Dim dr = getDataSetRow_L001(L001)
        If dr IsNot Nothing Then dr.A044_A_予備11 = セットする文字
    End Sub

    Protected Overrides Sub PropertyChange_T031_A006_経費区分マスター_区分(L001 As Integer, 経費区分マスター_区分 As String)
        Dim dr = getDataSetRow_L001(L001)
        If dr IsNot Nothing Then dr.A006_経費区分区分 = 経費区分マスター_区分
    End Sub

    Protected Overrides Sub PropertyChange_T031_A007_経費区分マスター_標準ユーザー(L001 As Integer, 経費区分マスター_標準ユーザー As String)
        Dim dr = getDataSetRow_L001(L001)
        If dr IsNot Nothing Then dr.A007_経費区分標準ユーザー = 経費区分マスター_標準ユーザー
    End Sub

    Protected Overrides Sub PropertyChange_T031_A008_経費区分マスター_タイプ(L001 As Integer, 経費区分マスター_タイプ As String)
        Dim dr = getDataSetRow_L001(L001)
        If dr IsNot Nothing Then dr.A008_経費区分Type = 経費区分マスター_タイプ
    End Sub

    Protected Overrides Sub PropertyChange_T031_A001_経費区分マスター_ID(L001 As Integer, 経費区分マスター_ID As String)
        Dim dr = getDataSetRow_L001(L001)
        If dr IsNot Nothing Then dr.A001_経費区分ID = 経費区分マスター_ID
    End Sub

    Protected Overrides Sub PropertyChange_T031_D001_経費区分マスター_対象年月日(対象年月日 As Date)
        ' The 経費区分 date and update number go to the active row, while the ID, 区分, user and type
        ' above go to the row found by L001.
        active_DatasetRow.D001_経費区分対象年月日 = 対象年月日
    End Sub

    Protected Overrides Sub PropertyChange_T031_D010_経費区分マスター_更新日(更新日 As Date)
        active_DatasetRow.D010_経費区分更新日 = 更新日
    End Sub

    Protected Overrides Sub PropertyChange_T031_I050_経費区分マスター_更新番号(更新番号 As Integer)
        active_DatasetRow.I050_経費区分更新番号 = 更新番号
    End Sub

    Protected Overrides Sub PropertyChange_T031_M900(L001 As Integer, セットする文字 As String)
        Dim dr = getDataSetRow_L001(L001)
        If dr IsNot Nothing Then dr.M900_M_予備8 = セットする文字
    End Sub

    Protected Overrides Sub PropertyChange_T031_計算設定データ(activeRow As Row_T031_設計書_積算)
        ' The row is found by the 積算ID of the passed view row, not by this object's 積算ID. It can
        ' be Nothing and is handed to Set計算設定データToRow as it is.
        Set計算設定データToRow(activeRow, getDataSetRow_L001(activeRow.T031_L001_積算ID))
    End Sub

    Protected Overrides Sub PropertyChange_T031_M035_予備(activeRow As Row_T031_設計書_積算)
        ' The M035 value is copied from the view row into M035_M_予備7 of the matching U031 row.
        ' When no row matches, nothing is written.
        Dim dr = getDataSetRow_L001(activeRow.T031_L001_積算ID)
        If dr IsNot Nothing Then dr.M035_M_予備7 = activeRow.T031_M035_M_予備7
    End Sub
#End Region

End Class
