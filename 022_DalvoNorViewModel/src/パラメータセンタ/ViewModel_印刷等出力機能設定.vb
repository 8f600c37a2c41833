' Defines the print and output settings group as a subclass of ViewModel_施工パッケージ設定. Its override
' returns one 機能設定 header followed by templates for the PDF printer, spreadsheet-based fast
' output, the detail count that disables it, the target file format, printer scaling and print
' options. Unlike the unit-price classes it has no constructor, so _設定グループ名 keeps whatever the
' base class gives it. A new list is built on each call, and any exception is rethrown unchanged.
Namespace パラメータセンタ

    Public Class ViewModel_印刷等出力機能設定
        Inherits ViewModel_施工パッケージ設定

        Protected Overrides Function GetList施工パッケージ設定テンプレート() As List(Of DalvoNor.Model.SetteiTemplate)
            Dim list = New List(Of DalvoNor.Model.SetteiTemplate)
            Try

                'グループは必ず記載してください。
                list.Add(New DalvoNor.Model.SetteiTemplate With {.名称_ID = "機能設定", .名称 = "機能設定", .設定Type = "group", .設定値Item = "", .初期値 = "",
                             .説明 = "機能設定を行います", .分類１ = "機能設定", .表示区分 = Model.Row_SetteiBase_表示モード.リストに表示しない})

                ' Four choices: 設定しない, the default printer, the Windows built-in PDF printer
                ' driver, or the application's own PDF writer. The description lists the symptoms
                ' that call for switching: a cut-off right edge, broken page breaks, single-page
                ' output, and thinner fonts or rules.
                list.Add(New DalvoNor.Model.SetteiTemplate With {.名称_ID = "PDF出力時のプリンターの指定", .名称 = "PDF出力時のプリンターの指定", .設定Type = "combobox", .設定値Item = "設定しない[item]通常使うプリンター[item]Microsoft Print to PDF[item]独自のPDF出力機能", .初期値 = "",
                             .説明 = "印刷機能のPDF出力の際に使用するプリンター（ドライバー）を指定します。" & vbCrLf & "PDF出力した際に右端が切れる、改ページが崩れる、1ページしか出力されないといった問題が出た場合に切り替えます。" & vbCrLf & vbCrLf &
                                     "通常使うプリンター （既定値）：Windowsのプリンタで指定されている「通常使うプリンター」を利用して、PDFを出力します。" & vbCrLf &
                                     "　　　　　　　　　　　　　　　使用するプリンターによっては右端が切れる、改ページが崩れるといった問題が起きる場合があります。" & vbCrLf &
                                     "　　　　　　　　　　　　　　　その場合は、「Microsoft Print to PDF」に切り替えてください。" & vbCrLf &
                                     "　　　　　　　　　　　　　　　1ページしか出力されない現象が発生する場合、「独自のPDF出力機能」に切り替えてください。" & vbCrLf &
                                     "Microsoft Print to PDF 　    ：「通常使うプリンター」で問題が起きた場合に設定します。" & vbCrLf &
                                     "　　　　　　　　　　　　　　　ただし、「通常使うプリンター」の出力結果に比べてフォントが細く出力されます。" & vbCrLf &
                                     "独自のPDF出力機能      　　　：アプリケーション独自の機能を使用してPDFを出力します。" & vbCrLf &
                                     "　　　　　　　　　　　　　　　1ページしか出力されない現象が発生する場合にはこの設定を選択してください。" & vbCrLf &
                                     "　　　　　　　　　　　　　　　ただし、「通常使うプリンター」の出力結果に比べてフォントや罫線の太さが異なって出力されます。",
                             .分類１ = "機能設定", .設定レベル = Model.Row_SetteiBase_設定レベル.ユーザー設定, .表示区分 = Model.Row_SetteiBase_表示モード.リストに表示しない})
                ' Per its description, the fast path still saves to Excel and then uses Excel's
                ' PDF and print output. It has no effect for program category 18 or earlier, even
                ' when set to 使用する.
                list.Add(New DalvoNor.Model.SetteiTemplate With {.名称_ID = "スプレッドを使用した高速化機能指定", .名称 = "スプレッドを使用した高速化機能指定", .設定Type = "combobox", .設定値Item = "設定しない[item]使用しない[item]使用する", .初期値 = "",
                             .説明 = "エクセル・PDF・プリンター出力時にスプレッドシートを使用して高速に出力する機能を利用するかどうかを指定します。" & vbCrLf & "使用するに設定した場合もプログラム区分18（V10）以前のバージョンでは有効になりません。" & vbCrLf & vbCrLf & "この機能を利用した場合も数レッドシート上でデータを作成後エクセルに保存後、エクセルのPDF出力、プリンター出力機能を使用します。",
                             .分類１ = "機能設定", .設定レベル = Model.Row_SetteiBase_設定レベル.ユーザー設定, .表示区分 = Model.Row_SetteiBase_表示モード.リストから書き込みのみOK})
                ' Stored as text with the default '10000', so the value reaches consumers as a
                ' string. Per the description, a design whose detail count exceeds it has fast
                ' output turned off to limit memory use. For example, 10001 details disables it,
                ' while exactly 10000 does not exceed the limit.
                list.Add(New DalvoNor.Model.SetteiTemplate With {.名称_ID = "高速化機能を無効にする明細数", .名称 = "高速化機能を無効にする明細数", .設定Type = "text", .設定値Item = "", .初期値 = "10000",
                             .説明 = "メモリ不足対策の為に本設定値を超える明細数の設計書は高速化機能を無効にします。",
                             .分類１ = "機能設定", .設定レベル = Model.Row_SetteiBase_設定レベル.一般設定, .表示区分 = Model.Row_SetteiBase_表示モード.リストに表示しない})
                ' Chooses Excel or PDF as the print source. The description recommends PDF for
                ' printer features such as two pages per sheet, and warns that with Excel some
                ' print options may apply only to the first copy.
                list.Add(New DalvoNor.Model.SetteiTemplate With {.名称_ID = "印刷対象のファイル形式指定", .名称 = "印刷対象のファイル形式指定", .設定Type = "combobox", .設定値Item = "設定しない[item]エクセル[item]PDF", .初期値 = "",
                             .説明 = "印刷時に対象とするファイル形式を選択します。" & vbCrLf & vbCrLf & "プリンターの特殊な設定、（1枚に2ページ出力するなど）の機能を使用するときは、PDFを選択してください。" & vbCrLf & "エクセルを指定した時は、最初の一部の印刷しか指定が有効にならないことがあります。",
                             .分類１ = "機能設定", .設定レベル = Model.Row_SetteiBase_設定レベル.ユーザー設定, .表示区分 = Model.Row_SetteiBase_表示モード.リストに表示しない})
                ' A percentage typed as a bare number, for example 95 for 95%, or left blank for
                ' none. It is the only template in these classes marked いつでも書き込み可能.
                list.Add(New DalvoNor.Model.SetteiTemplate With {.名称_ID = "プリンタ縮小率指定機能", .名称 = "プリンタ縮小率指定機能", .設定Type = "text", .初期値 = "",
                             .説明 = "単位％　縮小率は手入力します。例95%のとき⇒ 95　指定しないときは空白にします。指定範囲及び出力結果はご利用のプリンターに依存します。 ",
                             .分類１ = "機能設定", .設定レベル = Model.Row_SetteiBase_設定レベル.一般設定, .表示区分 = Model.Row_SetteiBase_表示モード.いつでも書き込み可能})
                ' Rows are keyed by an option name such as プレビュー画面ページ移動方法. Per the description,
                ' setting マウススクロールによるページ移動をしない changes preview paging from the plain mouse wheel
                ' to Shift plus the wheel.
                list.Add(New DalvoNor.Model.SetteiTemplate With {.名称_ID = "印刷機能設定", .名称 = "印刷機能設定", .設定Type = "ParameterStringBuilder", .設定値Item = "設定しない[item]エクセル[item]PDF", .初期値 = "プレビュー画面ページ移動方法[指定機能][適用製品区分][適用基準単価][開始年月日][終了年月日][備考]", .DataVersion = "2018/06/24",
                             .説明 = "印刷機能の設定を行います。ここで設定できるのは機能の一部です。" & vbCrLf & "指定例" &
                                     " 項目：プレビュー画面ページ移動方法　" & vbCrLf & "設定値：マウススクロールによるページ移動をしない 　説明：初期値は、空白で、マウススクロールでページ移動します。「マウススクロールによるページ移動をしない」の指定で、shift+マウススクロールでページ移動します。",
                             .分類１ = "機能設定", .設定レベル = Model.Row_SetteiBase_設定レベル.ユーザー設定, .表示区分 = Model.Row_SetteiBase_表示モード.リストから書き込みのみOK})
            Catch ex As Exception
                ' Rethrows unchanged, keeping the stack trace, so no partly built list escapes.
                Throw
            End Try
            ' Entries keep the order in which they were added.
            Return list
        End Function


    End Class

End Namespace
