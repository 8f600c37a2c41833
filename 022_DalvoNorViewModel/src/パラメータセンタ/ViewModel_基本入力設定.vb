' Defines the basic-input settings group, with templates for correction, 歩掛 and cost-category
' settings. Each section starts with a 'group' entry whose 分類１ its members repeat. Like the print
' class, it sets no group name itself and only overrides GetList施工パッケージ設定テンプレート. The override
' returns a newly built list and rethrows any exception unchanged.
Namespace パラメータセンタ
    Public Class ViewModel_基本入力設定
        Inherits ViewModel_施工パッケージ設定

        Protected Overrides Function GetList施工パッケージ設定テンプレート() As List(Of DalvoNor.Model.SetteiTemplate)
            Dim list = New List(Of DalvoNor.Model.SetteiTemplate)
            Try
                '新規追加する場合は分類別に記載ください。基本は下の様に追加してください。
                'この関数内で追加することで、施工パッケージ登録画面でのパラメータが自動で安全に作成されます。2016/05/09
                'また、プレースホルダーを作ってあります。半角スペースで区切ってください。２段表示のときは改行をはさんでください。
                list.Add(New DalvoNor.Model.SetteiTemplate With {.名称_ID = "補正設定", .名称 = "補正設定", .設定Type = "group", .設定値Item = "", .初期値 = "",
                             .説明 = "補正設定を行います", .分類１ = "補正設定", .設定レベル = Model.Row_SetteiBase_設定レベル.上級設定, .表示区分 = Model.Row_SetteiBase_表示モード.リストに表示しない})
                ' Offers one choice, '1年度前', besides 設定しない. Per its description, this maps the 歩掛
                ' date to the previous year's weekly-holiday correction.
                list.Add(New DalvoNor.Model.SetteiTemplate With {.名称_ID = "週休補正_前年度適用", .名称 = "週休補正_前年度適用", .設定Type = "combobox", .設定値Item = "設定しない[item]1年度前", .初期値 = "", .初期値Data = "",
                             .説明 = "　歩掛年月日と週休補正の年度の対応を設定します。　" & vbCrLf & "(No22543)", .分類１ = "補正設定", .設定レベル = Model.Row_SetteiBase_設定レベル.上級設定, .表示区分 = Model.Row_SetteiBase_表示モード.リストに表示しない})
                list.Add(New DalvoNor.Model.SetteiTemplate With {.名称_ID = "歩掛設定", .名称 = "歩掛設定", .設定Type = "group", .設定値Item = "", .初期値 = "",
                             .説明 = "", .分類１ = "歩掛設定", .設定レベル = Model.Row_SetteiBase_設定レベル.スーパーユーザー設定, .表示区分 = Model.Row_SetteiBase_表示モード.リストに表示しない})
                ' Rows follow 単価適用年月[開始年月][終了年月][備考]. The description's example gives both bounds
                ' as six-digit year-month values, start first.
                list.Add(New DalvoNor.Model.SetteiTemplate With {.名称_ID = "工種別歩掛_単価適用年月_範囲", .名称 = "工種別歩掛_単価適用年月_範囲", .設定Type = "ParameterStringBuilder", .設定値Item = "", .DataVersion = "2021/08/16", .初期値 = "単価適用年月[開始年月][終了年月][備考]",
                             .説明 = "工種別歩掛を適用する単価適用年月の範囲を指定します。" & vbCrLf & "　例：開始年月　　終了年月" & vbCrLf & "　　　202007　　　202012", .分類１ = "歩掛設定", .設定レベル = Model.Row_SetteiBase_設定レベル.上級設定, .表示区分 = Model.Row_SetteiBase_表示モード.リストに表示しない})
                ' Per its description, the 工種別歩掛年月日 function in basic information fills this
                ' setting, not this screen, yet it is read like any other parameter-center
                ' setting. The reference value shows one row per key, with rows joined by '|'.
                list.Add(New DalvoNor.Model.SetteiTemplate With {.名称_ID = "工種別歩掛年月日", .名称 = "工種別歩掛年月日", .設定Type = "ParameterStringBuilder", .設定値Item = "", .初期値 = "歩掛[key][歩掛年月日][開始年月日][終了年月日][備考]", .初期値Data = "",
                             .説明 = "この指定は基本情報の工種別歩掛年月日指定機能で更新されます。したがってこの画面での登録はありませんが、システム内のモジュールでは、他のパラメータセンターの設定と同様に取り出すことができます。" & vbCrLf & "No26117　" & vbCrLf & "参考：歩掛[key]10000[歩掛年月日]2020/9/1[開始年月日][終了年月日][備考]|歩掛[key]20000[歩掛年月日]2020/9/1[開始年月日][終了年月日][備考]",
                             .分類１ = "歩掛設定", .設定レベル = Model.Row_SetteiBase_設定レベル.スーパーユーザー設定, .表示区分 = Model.Row_SetteiBase_表示モード.リストに表示しない})
                ' Registers only hierarchies outside the standard set. The first column is 単価表,
                ' 基礎単価, 損料単価, 機械運転単価表 or 経費区分. 階層名 is a comma-separated path matched on exact
                ' text, with upper levels taking priority. 工種番号 uses two digits per level, so 0102
                ' means the first top-level branch and its second child, though any unique number
                ' is accepted.
                list.Add(New DalvoNor.Model.SetteiTemplate With {.名称_ID = "工種番号指定機能", .名称 = "工種番号指定機能", .設定Type = "ParameterStringBuilder", .設定値Item = "", .初期値 = "単価表[階層名][工種番号][開始年月日][終了年月日][備考]", .初期値Data = "",
                             .説明 = "この登録画面では標準的な階層以外を登録します。標準の階層はデータに直接登録します。" & vbCrLf &
                                     "最初の列には、単価表　基礎単価　損料単価　機械運転単価表　経費区分　のいずれかを登録します。" & vbCrLf &
                                     "階層名　:上位階層優先です。分類の必要な最上位の階層を指定して下さい。階層が下がるときは、カンマ[,]で区切ります。文字列の一致で判定します。正確に入力してください。" & vbCrLf &
                                     "工種番号:上位階層から2桁の数字で表現します。例　0102　の時は、最上位階層は一番目　次の階層は、2番目の意味です。運用上このようなルールを推奨しますがシステム上はユニークな番号であれば問題ありません。" & vbCrLf &
                                     "指定済階層名   公共土木:010000 公園緑地:100000 下水道:060000 上水道:080000 農林:030000 港湾:090000 漁港漁場:090000 NEXCO:010000 業務委託:010000 災害復旧:130000 公共建築:120000 公共土木,【R2年度暫定版】:020000 公共土木,土木工事標準単価:110000 公共土木,市場単価:110000 下水道,下水道推進:070000 下水道,下水道特殊:070000 農林,農業農村整備【積算ﾏﾆｭｱﾙ】:050000 農林,治山林道:040000 " & vbCrLf &
                                     "設定例：B[階層名]seldabex[工種番号]010000[開始年月日][終了年月日][備考]|B[階層名]seldabex,seldabex 土木工事標準単価[工種番号]110000[開始年月日][終了年月日][備考]|B[階層名]seldabex,seldabex 市場単価[工種番号]110000[開始年月日][終了年月日][備考]|B[階層名]seldabex,seldabex 水道局【令和2年度】[工種番号]080000[開始年月日][終了年月日][備考]|B[階層名]seldabex,seldabex 水道局【令和元年度】[工種番号]080000[開始年月日][終了年月日][備考]|B[階層名]seldabex,seldabex 造園委託【R2.1版】[工種番号]510000[開始年月日][終了年月日][備考]|B[階層名]seldabex,seldabex 造園委託【R3.1版】[工種番号]510000[開始年月日][終了年月日][備考]|B[階層名]seldabex,seldabex 単価契約[工種番号]500000[開始年月日][終了年月日][備考]",
                             .分類１ = "歩掛設定", .設定レベル = Model.Row_SetteiBase_設定レベル.管理者設定, .表示区分 = Model.Row_SetteiBase_表示モード.リストから書き込みのみOK})
                ' Unlike the two group headers above, this one is リストから書き込みのみOK and sets no 設定レベル.
                list.Add(New DalvoNor.Model.SetteiTemplate With {.名称_ID = "経費区分設定", .名称 = "経費区分設定", .設定Type = "group", .設定値Item = "", .初期値 = "",
                             .説明 = "経費区分設定を行います", .分類１ = "経費区分設定", .表示区分 = Model.Row_SetteiBase_表示モード.リストから書き込みのみOK})
                ' A free-text keyword that is empty by default and writable only from the list.
                list.Add(New DalvoNor.Model.SetteiTemplate With {.名称_ID = "経費区分_絞込キーワード", .名称 = "経費区分_絞込キーワード", .設定Type = "text", .設定値Item = "", .初期値 = "", .初期値Data = "",
                             .説明 = "　No21864　", .分類１ = "経費区分設定", .表示区分 = Model.Row_SetteiBase_表示モード.リストから書き込みのみOK})

            Catch ex As Exception
                ' Rethrows unchanged, so callers get either the full list or the exception.
                Throw
            End Try
            Return list
        End Function


    End Class
End Namespace
