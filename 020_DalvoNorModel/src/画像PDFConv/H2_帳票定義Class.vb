' Holds a tree of definition data: H2_全帳票定義Class wraps a list of H2_帳票定義Class, and each of those
' owns an H2_基準点Class, lists of H2_帳票判定Class, H2_文字Class and H2_表Class, and references to
' H2_座標Class values. Each class with a Clone method builds a fresh instance, copies strings and
' integers directly, and calls Clone on every child object or list element that is not Nothing. A
' child left as Nothing stays Nothing in the copy rather than becoming an empty object or list.
Namespace 画像PDFConv
    Public Class H2_全帳票定義Class
        Public Property lst帳票定義 As List(Of H2_帳票定義Class)

    End Class
    Public Class H2_帳票定義Class
        Public Property 帳票名 As String
        Public Property 定義区分 As String
        Public Property 発注者 As String
        Public Property 位置 As String
        Public Property 基準点 As H2_基準点Class

        Public Property lst帳票判定 As List(Of H2_帳票判定Class)
        Public Property lst文字 As List(Of H2_文字Class)
        Public Property lst表 As List(Of H2_表Class)

        Public Sub hs()


            Dim 基準点Obj = New H2_基準点Class
            Dim 帳票判定Obj = New H2_帳票判定Class
            Dim lst帳票判定Work = New List(Of H2_帳票判定Class)
            Dim lst文字Work = New List(Of H2_文字Class)
            Dim lst表Work = New List(Of H2_表Class)

        End Sub


        ''' <summary>
        ''' The copy's lists are new List instances built with Select and ToList, so adding or
        ''' removing elements on the copy leaves the source's lists unchanged. An empty source list
        ''' gives an empty list in the copy, and a Nothing list stays Nothing.
        ''' </summary>
        Public Function Clone() As H2_帳票定義Class
            Dim ret = New H2_帳票定義Class
            ret.帳票名 = Me.帳票名
            ret.定義区分 = Me.定義区分
            ret.発注者 = Me.発注者
            ret.位置 = Me.位置
            If Me.基準点 IsNot Nothing Then ret.基準点 = Me.基準点.Clone
            If Me.lst帳票判定 IsNot Nothing Then ret.lst帳票判定 = Me.lst帳票判定.Select(Function(x) x.Clone).ToList
            If Me.lst文字 IsNot Nothing Then ret.lst文字 = Me.lst文字.Select(Function(x) x.Clone).ToList
            If Me.lst表 IsNot Nothing Then ret.lst表 = Me.lst表.Select(Function(x) x.Clone).ToList
            Return ret
        End Function

    End Class

    Public Class H2_基準点Class
        Public Property 座標 As H2_座標Class

        Public Property キーワード As H2_座標Class

        ''' <summary>
        ''' The two points are cloned separately, so one can be Nothing while the other is copied.
        ''' If both are Nothing, the result is an instance whose two properties are both Nothing.
        ''' </summary>
        Public Function Clone() As H2_基準点Class
            Dim ret = New H2_基準点Class
            If Me.座標 IsNot Nothing Then ret.座標 = Me.座標.Clone
            If Me.キーワード IsNot Nothing Then ret.キーワード = Me.キーワード.Clone
            Return ret
        End Function

    End Class

    Public Class H2_帳票判定Class

        Public Property 名称 As String
        Public Property 座標 As H2_座標Class
        Public Property キーワード As String
        Public Property キーワード一致 As String

        ''' <summary>
        ''' Only 座標 goes through Clone. The three strings are assigned as they are.
        ''' </summary>
        Public Function Clone() As H2_帳票判定Class
            Dim ret = New H2_帳票判定Class
            ret.名称 = Me.名称
            If Me.座標 IsNot Nothing Then ret.座標 = Me.座標.Clone
            ret.キーワード = Me.キーワード
            ret.キーワード一致 = Me.キーワード一致
            Return ret
        End Function
    End Class

    ''' <summary>
    ''' This class has no Clone of its own, and none of the other classes in this namespace hold a
    ''' property of this type.
    ''' </summary>
    Public Class H2_認識領域指定Class
        Public Property 名称 As String
        Public Property 座標 As H2_座標Class     '・・・・・・・・座標を持ってもいいかな？

        Public Property 認識文字種 As H2_認識文字種Class
        Public Property 先頭空白文字数判定 As Integer

        Public Property row As Integer
        Public Property col As Integer
        Public Property strAttr As String
        Public Property strDir As String
    End Class

    Public Class H2_文字Class

        Public Property 名称 As String
        Public Property 領域座標 As H2_座標Class
        Public Property 識別キーワード As String
        Public Property コード識別キーワード As String

        Public Property 認識文字種 As H2_認識文字種Class
        Public Property 改行 As String

        ''' <summary>
        ''' Reads its own members without Me, which works the same as the Me-qualified reads in the
        ''' other Clone methods.
        ''' </summary>
        Public Function Clone() As H2_文字Class
            Dim ret = New H2_文字Class
            ret.名称 = 名称
            If 領域座標 IsNot Nothing Then ret.領域座標 = 領域座標.Clone
            ret.識別キーワード = 識別キーワード
            ret.コード識別キーワード = コード識別キーワード
            If 認識文字種 IsNot Nothing Then ret.認識文字種 = 認識文字種.Clone
            ret.改行 = 改行
            Return ret
        End Function


    End Class

    Public Class H2_表Class
        Public Property 名称 As String
        Public Property 領域座標 As H2_座標Class
        Public Property 表題文字基準キーワード As List(Of H2_表題文字基準キーワードClass)

        Public Property 識別キーワード As String
        Public Property コード識別キーワード As String


        Public Property タイトル列キーワード As String
        Public Property タイトル行数 As Integer
        ''' <summary>
        ''' Starts as an empty string, so a new instance holds Nothing here only if it is set so
        ''' explicitly. Clone copies whatever value it currently holds.
        ''' </summary>
        Public Property タイトル行列_セル対応 As String = ""

        Public Property 明細当行数 As Integer
        Public Property 明細行数 As Integer
        Public Property 明細列数 As Integer

        Public Property 罫線行間 As Integer
        Public Property タイトル行高さ As Integer
        Public Property 明細行高さ As Integer

        Public Property lst列 As List(Of H2_表_列Class)
        Public Property lst行 As List(Of H2_表_行Class)

        '20221129　追加 SAVEのための最小構成
        Public Property 網掛判定 As H2_座標Class

        ''' <summary>
        ''' The integer counts and heights are copied by value. 領域座標, 網掛判定, the keyword list and
        ''' both row and column lists are cloned only when they are not Nothing.
        ''' </summary>
        Public Function Clone() As H2_表Class
            Dim ret = New H2_表Class
            ret.名称 = 名称
            If Me.領域座標 IsNot Nothing Then ret.領域座標 = Me.領域座標.Clone
            If Me.表題文字基準キーワード IsNot Nothing Then ret.表題文字基準キーワード = Me.表題文字基準キーワード.Select(Function(x) x.Clone).ToList
            ret.識別キーワード = 識別キーワード
            ret.コード識別キーワード = コード識別キーワード
            ret.タイトル列キーワード = タイトル列キーワード
            ret.タイトル行数 = タイトル行数
            ret.タイトル行列_セル対応 = タイトル行列_セル対応
            ret.明細当行数 = 明細当行数
            ret.明細行数 = 明細行数
            ret.明細列数 = 明細列数
            ret.罫線行間 = 罫線行間
            ret.タイトル行高さ = タイトル行高さ
            ret.明細行高さ = 明細行高さ
            If Me.lst列 IsNot Nothing Then ret.lst列 = Me.lst列.Select(Function(x) x.Clone).ToList
            If Me.lst行 IsNot Nothing Then ret.lst行 = Me.lst行.Select(Function(x) x.Clone).ToList
            If Me.網掛判定 IsNot Nothing Then ret.網掛判定 = Me.網掛判定.Clone
            Return ret
        End Function

    End Class


End Namespace
