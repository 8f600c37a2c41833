' Converts a free-text item name into the normalised keyword string used for master searching. The
' text is widened and lowercased, then passed through a long ordered chain of skData.skReplace
' rewrites: some drop noise words, some pad meaningful words with spaces so they stand as separate
' tokens, and some reorder words before units and numbers are split out. The settings dictionary
' and the selected keyword row steer the chain; モード, マスター区分 and キーワード登録方法 can end it early, and
' マスター区分 also switches whole rule groups on or off. Each rule works on the output of the rules
' before it, so moving one changes what later rules can match. Any exception is logged and
' produces an empty string.
Imports DalvoNor.Model
Imports FenleTra.Common
Imports FenleTra.Model
Imports FenleTra.ViewModel

Imports GrapeCity.Windows.SpreadGrid
Imports FenleTra.Protection
Imports System.Windows.Markup
Imports FenleTra
Imports Microsoft.VisualBasic.CompilerServices
Imports FenleTra.WPF
Imports System.Windows

Partial Public Class ViewModel_Kensaku


	''' <summary>
	''' Reads the keys モード, キーワード登録方法, A014 and 公共建築 from dic設定, and マスター区分 and 除外キーワード from the
	''' row. It can change the caller's row object as a side effect, because one rule near the end
	''' appends to its 除外キーワード.
	''' </summary>
	Public Function 検索キーワード_変換(strKeyWord As String, dic設定 As Dictionary(Of String, Object), Row_Select_検索キーワード1 As DalvoNor.Model.Row_Select_検索キーワード) As String
		'処理の流れ
		'全角に変換
		'ひらがなを小文字に変換
		'スペースは半角に変換
		'特殊文字は削除
		'単位の区切り文字を挿入
		'数値取り出し
		Try
			' In this mode the input comes back exactly as given, not even widened or lowercased.
			If skDic.ValueGet(dic設定, "モード", "") = "既積算設計書_全設計書" Then
				Return strKeyWord
			End If
			' Every later literal is written in full-width form, so this widening must run first
			' or none of the rules would match. The lowercasing that follows is why Latin literals
			' such as ｒｃ, ｃｏ and ｃｖ are written in lowercase full-width.
			strKeyWord = StrConv(strKeyWord, VbStrConv.Wide)
			strKeyWord = StrConv(strKeyWord, VbStrConv.Lowercase)
			' Rows with master type DZ get only the width and case normalisation, with none of the
			' word rules.
			If Row_Select_検索キーワード1.マスター区分 = "DZ" Then Return strKeyWord
			If String.IsNullOrWhiteSpace(strKeyWord) Then
				'nullの場合、【0件】がすべてヒットするため、検索キーワードをあえて作らない
				strKeyWord = ""
				Return strKeyWord
			End If
			''''''''''''''''''''''判定用''''''''''''''''''''''''
			strKeyWord = skData.skReplace(strKeyWord, "ー", "－")
			strKeyWord = skData.skReplace(strKeyWord, "管端防食形", " 管端防食 ")
			strKeyWord = skData.skReplace(strKeyWord, "㈱", " ")
			strKeyWord = skData.skReplace(strKeyWord, "㈲", " ")
			strKeyWord = skData.skReplace(strKeyWord, "≦", " ")
			strKeyWord = skData.skReplace(strKeyWord, "≧", " ")
			' These two rules append a second search word after the matched term rather than
			' replacing it, so a search also hits the alternative wording.
			strKeyWord = skData.skReplace(strKeyWord, "オ－バ－ハング", "オ－バ－ハング　片持")
			strKeyWord = skData.skReplace(strKeyWord, "オ－バ－ヘッド", "オ－バ－ヘッド　門型")
			strKeyWord = skData.skReplace(strKeyWord, "駆動", " ")
			strKeyWord = skData.skReplace(strKeyWord, "定格容量", " ")
			strKeyWord = skData.skReplace(strKeyWord, "一般部", " ")
			strKeyWord = skData.skReplace(strKeyWord, "一般管", " ")
			strKeyWord = skData.skReplace(strKeyWord, "系", " ")
			strKeyWord = skData.skReplace(strKeyWord, "無孔", " 無孔 ")
			Dim boolIsNumeric As Boolean = False
			' Scans each inner character and tracks whether a digit run is active. A digit starts
			' the run, whitespace or an x keeps it going, and any other character ends it. An x
			' inside a run becomes a space, so a size written as 100 x 200 ends up as two separate
			' numbers. The string length never changes, because one character is swapped for one,
			' so the fixed loop bound stays valid.
			For i = 1 To strKeyWord.Length() - 2 'xのループなのに、最後の文字がxの場合の動作を変えてます
				If IsNumeric(strKeyWord.Substring(i, 1)) Then
					boolIsNumeric = True
				Else
					If String.IsNullOrWhiteSpace(strKeyWord.Substring(i, 1)) OrElse strKeyWord.Substring(i, 1) = "x" OrElse strKeyWord.Substring(i, 1) = "ｘ" Then
					Else
						boolIsNumeric = False
					End If
				End If
				If boolIsNumeric Then
					If strKeyWord.Substring(i, 1) = "x" OrElse strKeyWord.Substring(i, 1) = "ｘ" Then
						strKeyWord = strKeyWord.Substring(0, i) & " " & strKeyWord.Substring(i + 1)
					End If
				End If
			Next
			' 製 is dropped only when it is not the first character and the text has no 製作.
			' Otherwise a leading 製 or the word 製作 is left for the later 製作 rule.
			If strKeyWord.StartsWith("製") = False AndAlso strKeyWord.Contains("製作") = False Then  '他にも問題あれば「製作または作製の単語を含まない」と統一する
				strKeyWord = skData.skReplace(strKeyWord, "製", " ")
			End If
			' For gratings and concrete lids a stray ｂ is blanked out.
			If (strKeyWord.Contains("グレ") AndAlso strKeyWord.Contains("チング")) OrElse ((strKeyWord.Contains("蓋") AndAlso strKeyWord.Contains("コンク"))) Then
				strKeyWord = skData.skReplace(strKeyWord, "ｂ", " ")
			End If
			' 損料 is padded here and only removed much later. Input registered by hand, which
			' returns early below, keeps it as its own token.
			strKeyWord = skData.skReplace(strKeyWord, "損料", " 損料 ")
			' The driver job titles 特殊運転手 and 一般運転手 are left whole; otherwise 運転 is padded into a
			' separate word.
			If strKeyWord.Contains("特殊運転手") = False AndAlso strKeyWord.Contains("一般運転手") = False Then    '元々「運転手」があれば「運転」に変換していたが「運転」が欲しい意図が不明なため、削除
				strKeyWord = skData.skReplace(strKeyWord, "運転", " 運転 ")
			End If
			strKeyWord = skData.skReplace(strKeyWord, "削岩", " さく岩 ")
			strKeyWord = skData.skReplace(strKeyWord, "ｃｏ蓋", " 蓋 ")
			strKeyWord = skData.skReplace(strKeyWord, "鉄筋ｃｏ側溝", " 側溝 ")
			strKeyWord = skData.skReplace(strKeyWord, "改質", " 改質 ")

#Region "鋼矢関係"
			' For master type B rental sheet piles the whole keyword is replaced by a fixed
			' phrase. The branches are tested in order ｈ, 軽量, 仮設, then the plain case, so a text
			' holding both ｈ and 軽量 gets the ｈ phrase.
			If Row_Select_検索キーワード1.マスター区分 = "B" AndAlso strKeyWord.Contains("鋼矢") AndAlso strKeyWord.Contains("賃料") AndAlso strKeyWord.Contains("ｈ") Then
				strKeyWord = " 鋼矢 ｈ 賃料 "
			ElseIf Row_Select_検索キーワード1.マスター区分 = "B" AndAlso strKeyWord.Contains("鋼矢") AndAlso strKeyWord.Contains("賃料") AndAlso strKeyWord.Contains("軽量") Then
				strKeyWord = "軽量　鋼矢　賃料"
			ElseIf Row_Select_検索キーワード1.マスター区分 = "B" AndAlso strKeyWord.Contains("鋼矢") AndAlso strKeyWord.Contains("賃料") AndAlso strKeyWord.Contains("仮設") Then
				strKeyWord = "鋼矢　仮設　賃料"
			ElseIf Row_Select_検索キーワード1.マスター区分 = "B" AndAlso strKeyWord.Contains("鋼矢") AndAlso strKeyWord.Contains("賃料") Then
				strKeyWord = "鋼矢板賃料"
			End If
#End Region
			' For H-type truck equipment entries the class marker 級 is blanked.
			If Row_Select_検索キーワード1.マスター区分 = "H" AndAlso strKeyWord.Contains("トラック") AndAlso strKeyWord.Contains("装置付") AndAlso strKeyWord.Contains("級") Then
				strKeyWord = skData.skReplace(strKeyWord, "級", " ")
			End If
			' Crusher-run text that mentions ｒｃ or 再生 gets 再生 ＲＣ prefixed. The prefix is uppercase
			' because lowercasing has already run.
			If strKeyWord.Contains("クラ") Then
				If strKeyWord.Contains("ｒｃ") OrElse strKeyWord.Contains("再生") Then
					strKeyWord = "再生 ＲＣ " & strKeyWord
				End If
			End If
			strKeyWord = skData.skReplace(strKeyWord, "ｒｃ", " ｒｃ ")
			strKeyWord = skData.skReplace(strKeyWord, "袋", " 袋 ")

			' For PE sleeves, スリ－ブ is removed from where it was and placed once at the front.
			If strKeyWord.Contains("ｐｅ") AndAlso strKeyWord.Contains("スリ－ブ") Then
				strKeyWord = skData.skReplace(strKeyWord, "スリ－ブ", "")
				strKeyWord = "スリ－ブ" & strKeyWord
			End If
			strKeyWord = skData.skReplace(strKeyWord, "砕石", " 砕石 ")
			' In GX-type joint parts, 異型管 is renamed to the 異型等 form.
			If strKeyWord.Contains("接合部品") AndAlso strKeyWord.Contains("ｇｘ型") Then
				strKeyWord = skData.skReplace(strKeyWord, "異型管", "異型等")
			End If

			' Keywords entered by hand stop here, so every rule below applies only to keywords
			' generated by other means. The ContainsKey test stops Item from throwing when the key
			' is absent.
			If dic設定.ContainsKey("キーワード登録方法") AndAlso dic設定.Item("キーワード登録方法") = "手入力" Then
				Return strKeyWord
			End If
			' A lone 付 is dropped, but 取付 is kept and is padded into its own token further down.
			If strKeyWord.Contains("取付") = False Then
				strKeyWord = skData.skReplace(strKeyWord, "付", " ")
			End If
			strKeyWord = skData.skReplace(strKeyWord, "クラムシェル", "ドラグライン　クラムシェル")
			strKeyWord = skData.skReplace(strKeyWord, "トラック架装リフト", "トラック架装")
			' A leading ｓｔ式 on corrosion-protection items is moved to the end of the string.
			If strKeyWord.StartsWith("ｓｔ式") AndAlso strKeyWord.Contains("防蝕") Then
				strKeyWord = skData.skReplace(strKeyWord, "ｓｔ式", "") & " ｓｔ式"
			End If
			' For epoxy injection, both 注入材 and 注入 become 接着剤. The longer word is replaced first
			' so that 材 is not left behind.
			If strKeyWord.Contains("注入") AndAlso strKeyWord.Contains("エポキシ") Then
				strKeyWord = skData.skReplace(strKeyWord, "注入材", " 接着剤 ")
				strKeyWord = skData.skReplace(strKeyWord, "注入", " 接着剤 ")
				strKeyWord = skData.skReplace(strKeyWord, "エポキシ", " エポキシ ")
			End If
			strKeyWord = skData.skReplace(strKeyWord, "製作", " ")
			strKeyWord = skData.skReplace(strKeyWord, "カ－ブミラ－", " 道路反射鏡 ")
			' The full cable name is removed in one piece before the ｐｅ and ケ－ブル rules run.
			strKeyWord = skData.skReplace(strKeyWord, "ポリエチレン絶縁耐燃性ポリエチレンシ－スケ－ブル平形", " ")    'ポリエチレン＝PEと間違えて分解されないよう

			strKeyWord = skData.skReplace(strKeyWord, "足掛け金物", "足掛金物")
			strKeyWord = skData.skReplace(strKeyWord, "水道", " ")
			strKeyWord = skData.skReplace(strKeyWord, "下道", " ")
			strKeyWord = skData.skReplace(strKeyWord, "水道", " ")
			strKeyWord = skData.skReplace(strKeyWord, "両受", " ")
			strKeyWord = skData.skReplace(strKeyWord, "片受", " ")

			strKeyWord = skData.skReplace(strKeyWord, "材工共", " ")
			strKeyWord = skData.skReplace(strKeyWord, "配管用", " ")    '単位外キーワード
			strKeyWord = skData.skReplace(strKeyWord, "配水用", " ")
			strKeyWord = skData.skReplace(strKeyWord, "継手", " 継手 ")
			strKeyWord = skData.skReplace(strKeyWord, "ケ－ブル", " ") 'CVケーブルなど
			strKeyWord = skData.skReplace(strKeyWord, "引込用", " ") 'CVケーブルは除外には入れないため引込用は単位外キーワード扱いとする

			' 設置 is kept as a word only in 柱設置 or 管設置; anywhere else it is dropped.
			If strKeyWord.Contains("柱設置") = False AndAlso strKeyWord.Contains("管設置") = False Then
				strKeyWord = skData.skReplace(strKeyWord, "設置", " ")
			Else
				strKeyWord = skData.skReplace(strKeyWord, "設置", " 設置 ")
			End If
			strKeyWord = skData.skReplace(strKeyWord, "撤去", " 撤去 ")
			strKeyWord = skData.skReplace(strKeyWord, "円筒", "円形")
			strKeyWord = skData.skReplace(strKeyWord, "紙管", " ")
			strKeyWord = skData.skReplace(strKeyWord, "マンホ－ル鉄蓋", "鉄蓋")
			strKeyWord = skData.skReplace(strKeyWord, "損料", " ")
			If IsNothing(strKeyWord) = False Then
				' A bare 型 is dropped unless one of the listed compounds is present. 型枠 and リブ型
				' are then padded so they survive as tokens.
				If strKeyWord.Contains("型枠") = False AndAlso strKeyWord.Contains("リブ型") = False AndAlso strKeyWord.Contains("小型") = False AndAlso strKeyWord.Contains("異型") = False Then      '型枠、異型は除外
					strKeyWord = skData.skReplace(strKeyWord, "型", " ")
				End If
			End If
			strKeyWord = skData.skReplace(strKeyWord, "型枠", " 型枠 ")
			strKeyWord = skData.skReplace(strKeyWord, "リブ型", " リブ型 ")

			' 標準材料費控除 is moved to the end of the string.
			If strKeyWord.Contains("標準材料費控除") Then
				strKeyWord = skData.skReplace(strKeyWord, "標準材料費控除", "") & " 標準材料費控除"
			End If

			strKeyWord = skData.skReplace(strKeyWord, "部材", " ")
			strKeyWord = skData.skReplace(strKeyWord, "部品", " ")
			strKeyWord = skData.skReplace(strKeyWord, "床版排水材", " 排水 ")
			If IsNothing(strKeyWord) = False Then    '材料、管材、鋼材は除外
				' 材 is padded into a separate token unless one of the protected compounds is
				' present.
				If strKeyWord.Contains("雑材料") = False AndAlso strKeyWord.Contains("管材") = False AndAlso strKeyWord.Contains("鋼材") = False AndAlso strKeyWord.Contains("排水材") = False Then
					strKeyWord = skData.skReplace(strKeyWord, "材", " 材 ")
				End If
			End If
			strKeyWord = skData.skReplace(strKeyWord, "形", " 形 ")

			strKeyWord = skData.skReplace(strKeyWord, "第", " ")
			strKeyWord = skData.skReplace(strKeyWord, "ｃｏ", " ｃｏ ")
			strKeyWord = skData.skReplace(strKeyWord, "ｓｔｋ５００", " ")
			strKeyWord = skData.skReplace(strKeyWord, "ｓｔｋ４００", " ")
			strKeyWord = skData.skReplace(strKeyWord, "主桁", " ")
			strKeyWord = skData.skReplace(strKeyWord, "同等品", " ")
			strKeyWord = skData.skReplace(strKeyWord, "材料", " ")
			' The rental wording for aerial work platforms is reduced to 高所作業車 only when it is
			' truck-mounted. The next rule maps リフト車 to the same word.
			If strKeyWord.Contains("高所作業車賃料") AndAlso strKeyWord.Contains("トラック架装") Then
				strKeyWord = skData.skReplace(strKeyWord, "高所作業車賃料", " 高所作業車 ")
			End If
			strKeyWord = skData.skReplace(strKeyWord, "リフト車", " 高所作業車 ")

			' For checker plate, the 敷鉄板 part is dropped.
			If strKeyWord.Contains("敷鉄板") Then
				If strKeyWord.Contains("しま") OrElse strKeyWord.Contains("縞") Then
					strKeyWord = skData.skReplace(strKeyWord, "敷鉄板", " ")
				End If
			End If

			' 整備 is copied to the front when it appears but does not already lead. The original
			' occurrence stays in place.
			If strKeyWord.Contains("整備") AndAlso strKeyWord.StartsWith("整備") = False Then
				strKeyWord = "整備 " & strKeyWord
			End If

			strKeyWord = skData.skReplace(strKeyWord, "早強", " 早強 ")
			' Both spellings of breaker become 遮断. Once 遮断 is present, the katakana ブレ－カ is
			' removed so there is only one term.
			strKeyWord = skData.skReplace(strKeyWord, "遮断機", "遮断 ")
			strKeyWord = skData.skReplace(strKeyWord, "遮断器", "遮断 ")
			If strKeyWord.Contains("遮断") Then
				strKeyWord = skData.skReplace(strKeyWord, "ブレ－カ", " ")
			End If

			strKeyWord = skData.skReplace(strKeyWord, "凍結防止剤", " 凍結防止 ")
			strKeyWord = skData.skReplace(strKeyWord, "凍結防止材", " 凍結防止 ")
			strKeyWord = skData.skReplace(strKeyWord, "足場金物", " 足掛け金物 ")
			strKeyWord = skData.skReplace(strKeyWord, "金物", " 金物 ")


			strKeyWord = skData.skReplace(strKeyWord, "側溝", " 側溝 ")
			strKeyWord = skData.skReplace(strKeyWord, "式", " ")
			strKeyWord = skData.skReplace(strKeyWord, "固定", " 固定 ")
			strKeyWord = skData.skReplace(strKeyWord, "桝", " 桝 ")
			strKeyWord = skData.skReplace(strKeyWord, "運搬", " 運搬 ")

			strKeyWord = skData.skReplace(strKeyWord, "薄肉", " 薄肉 ")
			strKeyWord = skData.skReplace(strKeyWord, "厚肉", " 厚肉 ")

			' 等 is padded unless 等辺 is present, which keeps equal-leg angle names whole.
			If String.IsNullOrWhiteSpace(strKeyWord) = False AndAlso strKeyWord.Contains("等辺") = False Then
				strKeyWord = skData.skReplace(strKeyWord, "等", " 等 ")
			End If

			' 工 is also kept when the trimmed A014 setting equals 人, or when 覆工板 or 工場 is present.
			If strKeyWord.StartsWith("工") = False AndAlso skDic.ValueGet(dic設定, "A014", "").trim <> "人" AndAlso strKeyWord.Contains("覆工板") = False AndAlso strKeyWord.Contains("工場") = False Then  '「工」の文字が先頭に無ければ対象（工市、工事がヒットしないように）
				strKeyWord = skData.skReplace(strKeyWord, "工", " ")
			End If
			strKeyWord = skData.skReplace(strKeyWord, "排水", " 排水 ")   '標準日数用
			strKeyWord = skData.skReplace(strKeyWord, "鉄筋工", " 鉄筋工 ")
			strKeyWord = skData.skReplace(strKeyWord, "および", " および ")
			strKeyWord = skData.skReplace(strKeyWord, "輪", " 輪 ")
			strKeyWord = skData.skReplace(strKeyWord, "設備", " 設備 ")
			' 試験 is padded unless the text has both 圧密 and 試験, in which case the
			' consolidation-test wording is left joined.
			If strKeyWord.Contains("圧密") = False OrElse strKeyWord.Contains("試験") = False Then
				strKeyWord = skData.skReplace(strKeyWord, "試験", " 試験 ")
			End If
			strKeyWord = skData.skReplace(strKeyWord, "小口", " 小口 ")
			strKeyWord = skData.skReplace(strKeyWord, "大口", " 大口 ")
			If strKeyWord.Contains("歩道用横断防止柵") = False Then
				' 用 is removed except in 歩道用横断防止柵.
				strKeyWord = skData.skReplace(strKeyWord, StrConv("用", VbStrConv.Wide), " ")
			End If
			strKeyWord = skData.skReplace(strKeyWord, StrConv("資材", VbStrConv.Wide), " ")
			strKeyWord = skData.skReplace(strKeyWord, "参考質量", " ")
			' 建築 is dropped unless it appears together with ｃｏ.
			If strKeyWord.Contains("ｃｏ") = False OrElse strKeyWord.Contains("建築") = False Then
				strKeyWord = skData.skReplace(strKeyWord, "建築", " ")
			End If
			strKeyWord = skData.skReplace(strKeyWord, "軽量", " 軽量 ")
			strKeyWord = skData.skReplace(strKeyWord, "掘削", " 掘削 ")
			strKeyWord = skData.skReplace(strKeyWord, "機械", " 機械 ")
			strKeyWord = skData.skReplace(strKeyWord, "塗布", " 塗布 ")
			' Padding ｃｏ earlier can leave モルタル ｃｏ, and this rule folds it back to モルタル. A leading
			' モルタル is then moved to the end; elsewhere it is padded.
			strKeyWord = skData.skReplace(strKeyWord, "モルタル ｃｏ ", "モルタル")
			If strKeyWord.StartsWith("モルタル") Then
				strKeyWord = skData.skReplace(strKeyWord, "モルタル", "") & " モルタル"
			Else
				strKeyWord = skData.skReplace(strKeyWord, "モルタル", " モルタル ")
			End If
			strKeyWord = skData.skReplace(strKeyWord, "滑り台", "すべり台")

			If strKeyWord.Contains("グレーチング") Then
				strKeyWord = skData.skReplace(strKeyWord, "グレーチング", " グレーチング ")   '単位外
			End If


			strKeyWord = skData.skReplace(strKeyWord, "ビニル絶縁電線", " ｉｖ ")
			strKeyWord = skData.skReplace(strKeyWord, "ビニル電線", " ｉｖ ")
			strKeyWord = skData.skReplace(strKeyWord, "ケ－ブル", " ケ－ブル ")
			strKeyWord = skData.skReplace(strKeyWord, "ｃｖｔ", " ＣＶ Ｔ ")
			strKeyWord = skData.skReplace(strKeyWord, "絶縁ビニルシ－ス", " ｃｖ ")

			' On ｃｖ or ｉｖ cables the ｓｑ marker is blanked. ｃｖ is then padded only when the text
			' has no ｃｖｖ, so ｃｖｖ stays whole.
			If strKeyWord.Contains("ｃｖ") OrElse strKeyWord.Contains("ｉｖ") Then
				If strKeyWord.Contains("ｓｑ") Then
					strKeyWord = skData.skReplace(strKeyWord, "ｓｑ", " ")
				End If
			End If
			strKeyWord = skData.skReplace(strKeyWord, "ｉｖ", " ｉｖ ")
			If strKeyWord.Contains("ｃｖｖ") = False Then
				strKeyWord = skData.skReplace(strKeyWord, "ｃｖ", " ｃｖ ")
			End If
			If strKeyWord.Contains("ｃｖｖ") AndAlso strKeyWord.Contains("線心数") Then
				strKeyWord = skData.skReplace(strKeyWord, "線心数", " ")
				strKeyWord = skData.skReplace(strKeyWord, ",", " ")
			End If
			' For PVC elbows, 径 is deleted with no space so the size stays joined, and エルボ is
			' padded.
			If strKeyWord.Contains("塩ビ") AndAlso strKeyWord.Contains("エルボ") Then
				strKeyWord = skData.skReplace(strKeyWord, "径", "")
				strKeyWord = skData.skReplace(strKeyWord, "エルボ", " エルボ ")
			End If
			strKeyWord = skData.skReplace(strKeyWord, "塩ビ", " 塩ビ ")
			If strKeyWord.Contains("再生") AndAlso strKeyWord.Contains("アスコン") AndAlso strKeyWord.Contains("小型車") Then
				strKeyWord = skData.skReplace(strKeyWord, "小型車", "")
			End If
			strKeyWord = skData.skReplace(strKeyWord, "メッキ", " メッキ ")

			' The more specific 管埋設 and 埋設標識 are rewritten before the plain 埋設 padding. Reordering
			' these rules would split them differently.
			strKeyWord = skData.skReplace(strKeyWord, "管埋設", " 埋設 標識 ")
			strKeyWord = skData.skReplace(strKeyWord, "埋設標識", " 埋設標識 ")
			strKeyWord = skData.skReplace(strKeyWord, "埋設", " 埋設 ")
			strKeyWord = skData.skReplace(strKeyWord, "ホ－ス", " ホ－ス ")
			strKeyWord = skData.skReplace(strKeyWord, "架設", " 架設 ")
			strKeyWord = skData.skReplace(strKeyWord, "水中", " 水中 ")
			strKeyWord = skData.skReplace(strKeyWord, "捨石", " 捨石 ")
			strKeyWord = skData.skReplace(strKeyWord, "ポンプ", " ポンプ ")
			' Only the text on either side of the first ｒｃ is checked. ｒｃ is padded only when no
			' alphabet letter touches it on either side, so it is not torn out of a longer Latin
			' code. The IsNullOrWhiteSpace checks keep Substring from running on an empty side.
			If Split(strKeyWord, "ｒｃ").Count > 1 Then
				Dim strKeyWordFront As String = Split(strKeyWord, "ｒｃ")(0)
				Dim strKeyWordBack As String = Split(strKeyWord, "ｒｃ")(1)
				If String.IsNullOrWhiteSpace(strKeyWordFront) = False AndAlso skData.Isアルファベット(strKeyWordFront.Substring(strKeyWordFront.Length - 1, 1)) Then
				ElseIf String.IsNullOrWhiteSpace(strKeyWordBack) = False AndAlso skData.Isアルファベット(strKeyWordBack.Substring(0, 1)) Then
				Else
					strKeyWord = skData.skReplace(strKeyWord, "ｒｃ", " ｒｃ ")
				End If
			End If
			' ダクタイル鋳鉄管 is shortened first so that the 鋳鉄管 padding right after it produces a single
			' token.
			strKeyWord = skData.skReplace(strKeyWord, "ダクタイル鋳鉄管", "鋳鉄管")
			strKeyWord = skData.skReplace(strKeyWord, "鋳鉄管", " 鋳鉄管 ")
			strKeyWord = skData.skReplace(strKeyWord, "ダクタイル管", " ダクタイル管 ")
			strKeyWord = skData.skReplace(strKeyWord, "切断", " 切断 ")
			strKeyWord = skData.skReplace(strKeyWord, "水圧", " 水圧 ")    '標準日数用
			strKeyWord = skData.skReplace(strKeyWord, "誘導", " 誘導 ")    '標準日数用
			strKeyWord = skData.skReplace(strKeyWord, "提供", " 提供 ")   '標準日数用
			strKeyWord = skData.skReplace(strKeyWord, "表示", " 表示 ")   '標準日数用
			strKeyWord = skData.skReplace(strKeyWord, "装置", " 装置 ")
			strKeyWord = skData.skReplace(strKeyWord, "装置", " 装置 ")
			strKeyWord = skData.skReplace(strKeyWord, "ｃｏ積み", "ｃｏ積")     '退避帯
			strKeyWord = skData.skReplace(strKeyWord, "ｃｏ積", "ｃｏ 積 ")
			strKeyWord = skData.skReplace(strKeyWord, "油かす", " 油かす ")
			strKeyWord = skData.skReplace(strKeyWord, "打設", " 打設 ")
			strKeyWord = skData.skReplace(strKeyWord, "傾斜", " 傾斜 ")
			strKeyWord = skData.skReplace(strKeyWord, "足場", " 足場 ")
			strKeyWord = skData.skReplace(strKeyWord, "水路", " 水路 ")
			strKeyWord = skData.skReplace(strKeyWord, "蓋２枚掛", " ")      '現場打側溝用
			strKeyWord = skData.skReplace(strKeyWord, "計量", " 計量 ")    '標準日用

			strKeyWord = skData.skReplace(strKeyWord, "昼間", " 昼 ")
			strKeyWord = skData.skReplace(strKeyWord, "夜間", " 夜 ")
			strKeyWord = skData.skReplace(strKeyWord, "割増し", "割増")

			strKeyWord = skData.skReplace(strKeyWord, "ダクタイル鋳鉄管", "鋳鉄管")

			strKeyWord = skData.skReplace(strKeyWord, "乳剤", " 乳剤 ")

			strKeyWord = skData.skReplace(strKeyWord, "クレ－ン", " クレ－ン ")


			' A soil-transport entry is cut just before its first full-width bracket. The cut
			' removes the bracket and also the one character before it; for example, 発生土 運搬 ａ（…
			' becomes 発生土 運搬 ａ minus its last character.
			If strKeyWord.StartsWith("発生土 運搬") AndAlso strKeyWord.IndexOf("（") > 0 Then  '大臣建設機械のケース
				strKeyWord = strKeyWord.Substring(0, strKeyWord.IndexOf("（") - 1)
			End If
			strKeyWord = skData.skReplace(strKeyWord, "根固", " 根固 ")
			strKeyWord = skData.skReplace(strKeyWord, "噴霧器", " 噴霧器 ")
			strKeyWord = skData.skReplace(strKeyWord, "メッシュ", " メッシュ ")
			strKeyWord = skData.skReplace(strKeyWord, "吸出", " 吸出 ")
			' In 不断水 work the material word 鋳鉄 is blanked. In 継施 steel work, 鋼 and ｈ are blanked
			' and 継施 is padded.
			If strKeyWord.Contains("不断水") AndAlso strKeyWord.Contains("鋳鉄") Then
				strKeyWord = skData.skReplace(strKeyWord, "鋳鉄", " ")
			End If
			If strKeyWord.Contains("継施") AndAlso strKeyWord.Contains("鋼") Then
				strKeyWord = skData.skReplace(strKeyWord, "鋼", " ")
				strKeyWord = skData.skReplace(strKeyWord, "ｈ", " ")
				strKeyWord = skData.skReplace(strKeyWord, "継施", " 継施 ")
			End If
			If strKeyWord.Contains("アンカ") AndAlso strKeyWord.Contains("ボルト") AndAlso strKeyWord.Contains("打ち込み") Then
				strKeyWord = skData.skReplace(strKeyWord, "ボルト", " ")
			End If
			If strKeyWord.Contains("台船") Then
				strKeyWord = skData.skReplace(strKeyWord, "台船", "台船 ")
			End If
			' The double negation reduces to this: both 化粧型枠 and 材料費 are present once spaces are
			' ignored. In that case all spaces are removed and only 材料費 is blanked, so 化粧型枠 is not
			' split apart by earlier padding.
			If Not (skData.skReplace(strKeyWord, " ", "")).Contains("化粧型枠") = False AndAlso
				 Not (skData.skReplace(strKeyWord, " ", "")).Contains("材料費") = False Then    '化粧型枠材料費を"材料費"に分割されないように対応
				strKeyWord = skData.skReplace(skData.skReplace(strKeyWord, " ", ""), "材料費", " ")
			End If

			'数値取り出し

			strKeyWord = skData.skReplace(strKeyWord, "，", " ")				'全角読点をスペースに
			strKeyWord = skData.skReplace(strKeyWord, "、", " ")				'全角読点をスペースに
			' For tree pruning with a height class, 樹木, spaces and brackets are removed, which
			' merges the rest into one token.
			If strKeyWord.Contains("樹木") AndAlso strKeyWord.Contains("剪定") Then
				If strKeyWord.Contains("高木") OrElse strKeyWord.Contains("中木") OrElse strKeyWord.Contains("低木") Then
					strKeyWord = skData.skReplace(skData.skReplace(strKeyWord, "樹木", ""), " ", "")
					strKeyWord = skData.skReplace(skData.skReplace(strKeyWord, "（", ""), "）", "")
				End If
			End If
			' For 機－ codes, everything from the first ＿ onward is moved to the front. For example,
			' 機－ａ＿ｂ becomes ＿ｂ 機－ａ, and the ＿ is kept.
			If strKeyWord.StartsWith("機－") AndAlso strKeyWord.IndexOf("＿") > -1 Then
				strKeyWord = strKeyWord.Substring(strKeyWord.IndexOf("＿")) & " " & strKeyWord.Substring(0, strKeyWord.IndexOf("＿"))
			End If

			'''''''''''''''''''''数値抽出―単位数字分割''''''''''''''''''''''''
			'基本的に単位またはその他文字の前に数値があり、あいだに空が無いことが前提__少なくなったら追記必要
			'減らす対象になりうる可能性があるキーワード.Contains(径​) → 分割対象としない
			'数値はどさくさに分割させる
			'単位は単語でヒットさせる

			''''''''''s10, 3, 4・25mとかは対応が難しい'''''''''''''''

			'処理順に注意
			'削除したい文字を最初に実行する【例 "径"がある場合は【呼び径​, エルボφ,】などの変換をさせるために"径​"は最初に取り除く⇒最後に取り除くことで別キーワードで消されないようにする】
			'分割スペースを最初に入れたい場合は削除したい文字を別の文字に変換する​(外径, 内径, 呼び径, 呼径, は径⇒?​【ただし最後に取り除く】​)
			'分割すべき文字に分割スペースを入れる "min" ⇒ " min "
			'最後に数値を取り出す
			'記号(前のスペースを挟む)
			''''''''''''''''''''''''''''''単位削除(分割しない)''''''''''''''''''''''''''''''''
			strKeyWord = skData.skReplace(strKeyWord, "径", " ")
			strKeyWord = skData.skReplace(strKeyWord, "呼び径", " ")
			strKeyWord = skData.skReplace(strKeyWord, "呼径", " ")
			'''''''''''''''''''''''''''''''単語削除(分割しない)'''''''''''''''''''''''''''''''''''
			If strKeyWord.Contains("接地") AndAlso strKeyWord.Contains("ア－ス") Then
				strKeyWord = skData.skReplace(strKeyWord, "ア－ス", " ")
			End If
			If strKeyWord.Contains("宅地用") AndAlso strKeyWord.Contains("擁壁") Then
				strKeyWord = skData.skReplace(strKeyWord, "宅地用", " 宅認 ")   '宅地用は排出ガス基準の可能性あり
			End If
			' 置場 is moved to the front.
			If strKeyWord.Contains("置場") Then
				strKeyWord = "置場 " & skData.skReplace(strKeyWord, "置場", "")
			End If

			''''''''''''''単語追加''''''''''''''
			Dim arrStrBunri As String() = {}
			' The unit-extraction routine is given arrStrBunri. Each token it leaves there is
			' padded with spaces so that units stand apart from the numbers next to them.
			MojiSeiri_Itigenka_単位抽出(strKeyWord, arrStrBunri)
			For Each strKeywordBunri In arrStrBunri

				strKeyWord = skData.skReplace(strKeyWord, strKeywordBunri, " " & strKeywordBunri & " ")

			Next

			数値取り出し(strKeyWord, arrStrBunri)

			' Only the tokens left in arrStrBunri after number extraction are used here. Those
			' that are numeric and contain a decimal point are rewritten in Double's shortest
			' form, so 1.50 becomes 1.5 and then goes back to full width in the keyword.
			For Each strKeywordBunri In arrStrBunri
				If IsNumeric(strKeywordBunri) = False Then Continue For
				If StrConv(strKeywordBunri, VbStrConv.Narrow).Contains(".") = False Then Continue For
				strKeyWord = skData.skReplace(strKeyWord, StrConv(strKeywordBunri, VbStrConv.Wide), StrConv(Double.Parse(strKeywordBunri).ToString, VbStrConv.Wide))
			Next


			'*************************
			'鉄蓋A当ての建設物価基準に"※3次ふくむ"を要求する
			If String.IsNullOrWhiteSpace(strKeyWord) = False AndAlso strKeyWord.Contains("次") Then
				For Each strNitei As String In Split("１次,２次,３次,４次", ",")
					If strKeyWord.Contains(strNitei) = False Then Continue For
					strKeyWord = skData.skReplace(strKeyWord, strNitei, "") & "[" & strNitei & "]"
				Next
			End If
			If Row_Select_検索キーワード1.マスター区分 = "B" Then
				strKeyWord = skData.skReplace(strKeyWord, "建枠", " ")    '足場用の仮設材なのに建枠だけ賃料がゼロが文章になっているため除外
				' Curing or soundproof sheet work under master type B gets 災害防止 at the front if it
				' does not already lead.
				If strKeyWord.Contains("養生シ－ト張り") OrElse strKeyWord.Contains("防音シ－ト張り") Then
					If strKeyWord.StartsWith("災害防止") = False Then    '災害防止というワードがあるのに仮設に引っかからず除外されることが無いように
						strKeyWord = "災害防止 " & strKeyWord
					End If
				End If
			End If


			' For concrete pump work that mentions 圧送, ｃｏ is blanked.
			If strKeyWord.Contains("ｃｏ") AndAlso strKeyWord.Contains("ポンプ") AndAlso strKeyWord.Contains("圧送") Then      'ポンプ車、コンクリートポンプ車を同じと判断しないように、除外キーワードで強制的に除外
				strKeyWord = skData.skReplace(strKeyWord, "ｃｏ", " ")
			End If
			strKeyWord = skData.skReplace(strKeyWord, "補強", " ")
			strKeyWord = skData.skReplace(strKeyWord, "部", " 部 ")
			strKeyWord = skData.skReplace(strKeyWord, "建方", " 建て方 ")
			strKeyWord = skData.skReplace(strKeyWord, "変成", " 変成 ")
			strKeyWord = skData.skReplace(strKeyWord, "異形棒鋼", " 棒鋼 ")
			strKeyWord = skData.skReplace(strKeyWord, "合板", " 合板 ")
			strKeyWord = skData.skReplace(strKeyWord, "シ－リング", " シ－リング ")
			strKeyWord = skData.skReplace(strKeyWord, "スクラップ", " スクラップ ")
			' Both spellings of 立上 are unified before padding. 立上り is handled before the bare 立上
			' is padded.
			strKeyWord = skData.skReplace(strKeyWord, "立上り", "立上")
			strKeyWord = skData.skReplace(strKeyWord, "立ち上がり", "立上")
			strKeyWord = skData.skReplace(strKeyWord, "立上", " 立上 ")
			If strKeyWord.Contains("スクラップ") AndAlso strKeyWord.Contains("控除") Then
				strKeyWord = skData.skReplace(strKeyWord, "控除", " ")
			End If
			' Ordinary Portland cement drops both ポルトランド and セメント. セメント石灰複合 is moved to the end.
			If strKeyWord.Contains("ポルトランド") AndAlso strKeyWord.Contains("普通") Then
				strKeyWord = skData.skReplace(strKeyWord, "ポルトランド", " ")
				strKeyWord = skData.skReplace(strKeyWord, "セメント", " ")
			End If
			If strKeyWord.Contains("セメント石灰複合") Then
				strKeyWord = skData.skReplace(strKeyWord, "セメント石灰複合", "") & " セメント石灰複合"
			End If


			If strKeyWord.Contains("呼び強度") Then
				strKeyWord = skData.skReplace(strKeyWord, "ｓ＝", " ")
				strKeyWord = skData.skReplace(strKeyWord, "呼び強度", " ")
			End If
			' Tokens are rebuilt so the one containing 地区 comes last and is then padded. If
			' several tokens contain 地区, only the last one is kept.
			If strKeyWord.Contains("地区") Then   '末尾に地区が来ないように末尾に来る文字を後に持っていく。
				Dim strCHIKU As String = ""
				Dim strCHIKU_Ato As String = ""
				For Each str1 In Split(strKeyWord, " ")
					If String.IsNullOrWhiteSpace(str1) Then Continue For
					If str1.Contains("地区") Then
						strCHIKU = str1
					Else
						strCHIKU_Ato = strCHIKU_Ato & " " & str1
					End If
				Next
				strKeyWord = strCHIKU_Ato & " " & strCHIKU
				strKeyWord = skData.skReplace(strKeyWord, "地区", " 地区 ")
			End If

			' For multi-layer coating, 防水 is moved to the end before 複層 is padded.
			If strKeyWord.Contains("複層塗") AndAlso strKeyWord.Contains("防水") Then
				strKeyWord = skData.skReplace(strKeyWord, "防水", "")
				strKeyWord = strKeyWord & " 防水"
			End If

			strKeyWord = skData.skReplace(strKeyWord, "複層", " 複層 ")

			strKeyWord = skData.skReplace(strKeyWord, "打放", " 打放 ")

			strKeyWord = skData.skReplace(strKeyWord, "取付", " 取付 ")
			strKeyWord = skData.skReplace(strKeyWord, "及び", " ")
			' 費 is removed only after the 化粧型枠 and 材料費 handling above has already taken place.
			strKeyWord = skData.skReplace(strKeyWord, "費", " ")
			' 覆工板 is copied to the front when it does not already lead.
			If strKeyWord.Contains("覆工板") AndAlso strKeyWord.StartsWith("覆工板") = False Then
				strKeyWord = "覆工板 " & strKeyWord
			End If

			' On aluminium wale rentals, the dimension labels 幅, 高 and 長 are deleted with no space
			' so their numbers stay.
			If strKeyWord.Contains("アルミ腹起し賃料") AndAlso (strKeyWord.Contains("幅") OrElse strKeyWord.Contains("高") OrElse strKeyWord.Contains("長")) Then
				strKeyWord = skData.skReplace(strKeyWord, "幅", "")
				strKeyWord = skData.skReplace(strKeyWord, "高", "")
				strKeyWord = skData.skReplace(strKeyWord, "長", "")
			End If

			strKeyWord = skData.skReplace(strKeyWord, "鋼矢板", " 鋼矢板 ")

			' Heavy scrap keeps only the grade wording; both spellings of 鉄屑 are blanked.
			If strKeyWord.Contains("鉄屑") OrElse strKeyWord.Contains("鉄くず") Then
				If strKeyWord.Contains("ヘビ") Then
					strKeyWord = skData.skReplace(strKeyWord, "鉄屑", " ")
					strKeyWord = skData.skReplace(strKeyWord, "鉄くず", " ")
				End If
			End If

			' This is the only write to the caller's row. It appends 複合 to 除外キーワード at most once,
			' because the Contains check stops a second append on repeated calls. 公共建築 is compared
			' to the string True.
			If skDic.ValueGet(dic設定, "公共建築", "") = "True" AndAlso strKeyWord.Contains("別途") AndAlso Row_Select_検索キーワード1.マスター区分 = "B" AndAlso Row_Select_検索キーワード1.除外キーワード.Contains("複合") = False Then
				Row_Select_検索キーワード1.除外キーワード &= " 複合"    '  aa複合工事が 複合 の検索にてhitしてしまうため
			End If

			' A leading 夜 is moved to the end. The replace removes every occurrence of 夜 followed
			' by a space, not just the first.
			If String.IsNullOrWhiteSpace(strKeyWord) = False AndAlso strKeyWord.Trim.StartsWith("夜 ") Then
				strKeyWord = skData.skReplace(strKeyWord, "夜 ", "") & "  夜"
			End If

			If String.IsNullOrWhiteSpace(strKeyWord) = False AndAlso strKeyWord.StartsWith("排水材") Then
				strKeyWord = skData.skReplace(strKeyWord, "排水材", "") & " 排水材"
			End If
			If String.IsNullOrWhiteSpace(strKeyWord) = False AndAlso strKeyWord.StartsWith("肥料") Then
				strKeyWord = skData.skReplace(strKeyWord, "肥料", "") & " 肥料"
			End If
#Region "切り出し"
			' Each listed product name found in the text is moved to the front, and its original
			' occurrence is removed.
			For Each strMei As String In Split("しま鋼板,角フリュ－ム,ｓｗｐｒ７ａ", ",")

				If String.IsNullOrWhiteSpace(strMei) = False AndAlso strKeyWord.Contains(strMei) Then

					strKeyWord = strMei & " " & skData.skReplace(strKeyWord, strMei, "")

				End If

			Next

			' IndexOf greater than 0 means the word is present but not first. The word is then
			' prefixed and the original occurrence is kept, so ａ 凍結防止 becomes 凍結防止 ａ 凍結防止.
			If strKeyWord.IndexOf("凍結防止") > 0 Then

				strKeyWord = "凍結防止 " & strKeyWord

			End If
			If strKeyWord.IndexOf("小型車割増") > 0 Then

				strKeyWord = "小型車割増 " & strKeyWord

			End If

#Region "数値が前についている場合、後ろに持っていく"
			' For each label, only its first occurrence is checked. When a digit follows it, the
			' label and the character just before it are replaced with one space, so ａ 厚５ becomes
			' ａ ５. A label at position 0 is simply removed. The length check keeps the look-ahead
			' Substring in bounds.
			For Each str As String In Split("厚,巾,幅,高,長,T,L,H,W,t,l,h,w", ",")
				If strKeyWord.IndexOf(str) > -1 AndAlso strKeyWord.Length > strKeyWord.IndexOf(str) + 1 Then
					If IsNumeric(strKeyWord.Substring(strKeyWord.IndexOf(str) + 1, 1)) Then
						If strKeyWord.IndexOf(str) = 0 Then
							strKeyWord = strKeyWord.Substring(1)
						Else
							strKeyWord = strKeyWord.Substring(0, strKeyWord.IndexOf(str) - 1) & " " & strKeyWord.Substring(strKeyWord.IndexOf(str) + 1)
						End If

					End If
				End If
			Next
#End Region

			' For H and J masters, engine and emission wording is removed, and the emission grade
			' terms are reduced to the single token 排.
			If Row_Select_検索キーワード1.マスター区分 = "H" OrElse Row_Select_検索キーワード1.マスター区分 = "J" Then

				If strKeyWord.Contains("空気圧縮機") Then
					' On air compressors, the literal ０．７ is blanked.
					strKeyWord = skData.skReplace(strKeyWord, "０．７", " ")
				End If
				strKeyWord = skData.skReplace(strKeyWord, "エンジン", " ")
				strKeyWord = skData.skReplace(strKeyWord, "排出ガス対策", " ")
				strKeyWord = skData.skReplace(strKeyWord, "排ガス対策", " ")

				strKeyWord = skData.skReplace(strKeyWord, "１次基準値", " 排 ")
				strKeyWord = skData.skReplace(strKeyWord, "２次基準値", " 排 ")
				strKeyWord = skData.skReplace(strKeyWord, "３次基準値", " 排 ")
				strKeyWord = skData.skReplace(strKeyWord, "排１", " 排 ")
				strKeyWord = skData.skReplace(strKeyWord, "排２", " 排 ")
				strKeyWord = skData.skReplace(strKeyWord, "排３", " 排 ")

				strKeyWord = skData.skReplace(strKeyWord, "超低騒音", " 超低騒 ")
			End If

#End Region

			' The final result is never Nothing; callers always get a string.
			If IsNothing(strKeyWord) Then
				strKeyWord = ""
			End If

			Return strKeyWord

		Catch ex As Exception
			' Failures are written to both the event log and the file log. Returning an empty
			' string means the caller gets no keyword at all, rather than a partly converted one.
			myEventlog.WriteEntry(ex.Message, System.Diagnostics.EventLogEntryType.Warning, 1)
			myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
			Return ""
		End Try

	End Function

End Class
