' Looks up single rows in DataSets shared through Application.Current.Properties and copies their
' non-null columns into the caller's ByRef variables, reporting success through Erc as 0 and
' failure as -1. The constructor must run first, because it fetches the global settings, both
' loggers, the Sonota DataSet and one numbered Sekkeisyo DataSet. DatG reads a T042 row from the
' Sekkeisyo set, and KanG reads a T430 row from the Sonota set. Each builds a key object and
' passes it to DataManager.getData together with the matching DataSet.
Imports System.Data
Imports System.Windows
Imports GrapeCity.Windows.SpreadGrid
Imports FenleTra.Common.SkLog
Imports DalvoNor.Model

Public Class ViewModel_Calc_共通関数

    Private Global_Variable As Global_Variable
    Private myEventlog As SKEventLog
    Private myFilelog As SKFileLog

    Public C000TokHenkanMode As Integer

    Private _dsSekkeisyo As DataSet_Sekkeisyo
    Private _dsSonota As DataSet_Sonota

    ''' <summary>
    ''' Holds the suffix that picks which numbered Sekkeisyo DataSet this instance works on.
    ''' </summary>
    Private _DataSet_Sekkeisyo_CountNo As Integer

    Public Sub New(DataSet_No As Integer)

        Global_Variable = TryCast(Application.Current.Properties("variable"), Global_Variable)
        myEventlog = TryCast(Application.Current.Properties("eventlog"), SKEventLog)
        myFilelog = TryCast(Application.Current.Properties("filelog"), SKFileLog)

        _dsSonota = TryCast(Application.Current.Properties("dataset_sonota"), DataSet_Sonota)

        '設計書呈用DataSet
        _DataSet_Sekkeisyo_CountNo = DataSet_No
        ' The key is the prefix plus the number, so DataSet_No 2 looks up "dataset_sekkeisyo2";
        ' TryCast leaves the field Nothing when no such DataSet is stored.
        _dsSekkeisyo = TryCast(Application.Current.Properties("dataset_sekkeisyo" & _DataSet_Sekkeisyo_CountNo.ToString), DataSet_Sekkeisyo)

    End Sub

    ''' <summary>
    ''' The row is keyed by L000, L001, L002, I000 and the bare form of A001; CInt throws if a Long
    ''' exceeds the Integer range. Outputs keep their incoming values for null columns or a missed
    ''' lookup.
    ''' </summary>
    Public Sub DatG(In0 As Integer, L000 As Long, L001 As Long, L002 As Long,
     ByRef I000 As Integer, ByRef A001 As String,
     ByRef A010 As String, ByRef A011 As String, ByRef A012 As String, ByRef A013 As String,
     ByRef C010 As Decimal, ByRef I010 As Integer, ByRef m010 As String, ByRef M011 As String,
     ByRef Erc As Long, ByRef Dsp As Integer, ByRef Msg As String)

        Dim wa001 As String
        ' Removes one matching pair of full-width corner brackets or square brackets, so "｢ABC｣"
        ' and "[ABC]" both become "ABC". Mixed pairs such as "｢ABC]" are kept as is.
        If (Left(A001, 1) = "｢" And Right(A001, 1) = "｣") Or (Left(A001, 1) = "[" And Right(A001, 1) = "]") Then
            wa001 = Mid(A001, 2, Len(A001) - 2)
        Else
            wa001 = A001
        End If

        Dim dMana As New DataManager

        Dim arg000 As New Models_DataManeger.設計書_T042_明細情報_L000_設計書No_L001_積算No_L002_階層ID_I000_区分_A001_Key(Global_Variable.CS_Sekkeisyo, CInt(L000), CInt(L001), CInt(L002), I000, wa001)
        Dim row000 As DataSet_Sekkeisyo.T042Row = Nothing
        ' Outputs are overwritten only when getData finds a row.
        If dMana.getData(arg000, _dsSekkeisyo, row000) = True Then
            If row000.IsA010_データ_変数値_ID_規格値_選択順Null = False Then A010 = row000.A010_データ_変数値_ID_規格値_選択順
            If row000.IsA011_データ_条件IDNull = False Then A011 = row000.A011_データ_条件ID
            If row000.IsA012_データ_ユーザー歩掛Null = False Then A012 = row000.A012_データ_ユーザー歩掛
            If row000.IsA013_データ_出力順位Null = False Then A013 = row000.A013_データ_出力順位
            If row000.IsC010_金額Null = False Then C010 = row000.C010_金額
            If row000.IsI010_0_数値型_1_文字型Null = False Then I010 = row000.I010_0_数値型_1_文字型
            '「定数変数」or「親IDを持たないExcel一式」は、「計上先」にI010には0または8が入っており、「SubNo」にI010には9が入っている
            If row000.IsM010_0_定数変数_端数処理_エイリアス関数Null = False Then m010 = row000.M010_0_定数変数_端数処理_エイリアス関数
            If row000.IsM011_0_定数変数_設定PlusMinus用_経費_手修正Null = False Then M011 = row000.M011_0_定数変数_設定PlusMinus用_経費_手修正
            Erc = 0
        Else
            ' A missed lookup sets Erc to -1, and every output keeps its incoming value.
            Erc = -1
        End If

    End Sub

    Public Sub KanG(In1 As Integer, L000 As Long, I000 As Integer, A000 As String, L003 As Long,
        ByRef I010 As Integer, ByRef A010 As String, ByRef A011 As String, ByRef m010 As String,
        ByRef IFie As Integer, ByRef IDat As Integer, ByRef A030 As String, ByRef A031 As String, ByRef I020 As Integer, ByRef M020 As String,
        ByRef Erc As Long, ByRef Dsp As Integer, ByRef Msg As String)

        Try
            ' Starts at -1, so a missed lookup, a filter mismatch or an exception all leave the
            ' failure code.
            Erc = -1

            Dim wa010 As String
            ' Only full-width corner brackets are stripped here, unlike DatG, which also accepts
            ' square brackets.
            If Left(A010, 1) = "｢" And Right(A010, 1) = "｣" Then
                wa010 = Mid(A010, 2, Len(A010) - 2)
            Else
                wa010 = A010
            End If

            Dim dMana As New DataManager
            Dim arg000 As New Models_DataManeger.その他_T430_計算式関数_L000_No_I000_Type_A010_関数_I010(Global_Variable.CS_Sonota, CInt(L000), I000, wa010, I010)
            Dim row000 As DataSet_Sonota.T430Row = Nothing
            If dMana.getData(arg000, _dsSonota, row000) = True Then

                ' An empty A000 accepts any row found, while a non-empty A000 must equal the row's
                ' category. Otherwise nothing is copied and Erc stays -1.
                If (A000.Length = 0) OrElse (row000.A000_区分 = A000) Then

                    A000 = row000.A000_区分
                    If row000.IsI010_0_変数_1_定数_2_関数_3_演算子_4_データNull = False Then I010 = row000.I010_0_変数_1_定数_2_関数_3_演算子_4_データ
                    L003 = row000.L003_行
                    If row000.IsA011_フォーマットNull = False Then A011 = row000.A011_フォーマット
                    If row000.IsM010_定数_関数式_エイリアス関数_ユーザー関数Null = False Then m010 = row000.M010_定数_関数式_エイリアス関数_ユーザー関数
                    If row000.IsA030_テーブル名Null = False Then A030 = row000.A030_テーブル名
                    If row000.IsA031_フィールド名Null = False Then A031 = row000.A031_フィールド名
                    If row000.IsI020_0_数値型_1_文字型_2_ブール_3_日付型Null = False Then I020 = row000.I020_0_数値型_1_文字型_2_ブール_3_日付型
                    If row000.IsM020_ヘルプコンテキストNull = False Then M020 = row000.M020_ヘルプコンテキスト

                    '計算式関数をコピーした場合に、コピーした回数分列番号が繰り上がって登録されているため、
                    '本来の列番号に直す
                    'ExcelシートのときにDataTableから対象列名を探しだし、IDatに対象となる列の番号を格納する
                    Dim Head_I_number = "I" & Format(IFie, "000") '対象となる列のカラム名の一部部分
                    ' Picks the first column whose name starts with "I" plus IFie padded to three
                    ' digits, so IFie 7 matches a column beginning "I007".
                    Dim sHead_I_number = row000.Table.Columns.Cast(Of Object)().Where(Function(c) c.ColumnName.ToString().StartsWith(Head_I_number)).FirstOrDefault()
                    If sHead_I_number IsNot Nothing Then
                        'このカラムが存在している場合
                        '本来のカラム番号を取得する
                        If row000.Item(sHead_I_number.ColumnName) IsNot Nothing AndAlso Not IsDBNull(row000.Item(sHead_I_number.ColumnName)) Then
                            ' IDat keeps its incoming value when no such column exists or its cell
                            ' is null.
                            IDat = CInt(row000.Item(sHead_I_number.ColumnName))
                        End If
                    End If
                    Erc = 0
                End If
            End If
        Catch ex As Exception
            ' Any exception is written as a warning to both the event log and the file log and is
            ' not rethrown.
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
        End Try

    End Sub

End Class
