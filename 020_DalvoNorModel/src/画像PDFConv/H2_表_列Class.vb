' Describes one table column as a set of mutable settings: strings, integer positions, and two
' nested objects, an H2_認識文字種Class and an H2_座標Class. Only Clone does any work. It builds an
' independent copy, so a caller can adjust the copy without sharing the nested objects with the
' original.
Namespace 画像PDFConv
    Public Class H2_表_列Class
        Private _名称, _タイトル名, _名称キーワード As String
        ''' <summary>
        ''' Integer settings start at 0 until assigned, so a position that was never set reads as 0
        ''' rather than failing.
        ''' </summary>
        Private _col, _col_出力, _row, _罫線行間 As Integer
        Private _改行 As String
        ''' <summary>
        ''' Reference-typed and Nothing until assigned, which is why Clone checks it before copying.
        ''' </summary>
        Private _認識文字種 As H2_認識文字種Class
        Private _先頭空白文字数判定 As Integer
        Private _コード識別キーワード As String
        Private _領域座標 As H2_座標Class
        Public Property 名称 As String
            Get
                Return Me._名称
            End Get
            Set(value As String)
                Me._名称 = value
            End Set
        End Property

        Public Property タイトル名 As String
            Get
                Return Me._タイトル名
            End Get
            Set(value As String)
                Me._タイトル名 = value
            End Set
        End Property

        Public Property 名称キーワード As String
            Get
                Return Me._名称キーワード
            End Get
            Set(value As String)
                Me._名称キーワード = value
            End Set
        End Property

        Public Property col As Integer
            Get
                Return Me._col
            End Get
            Set(value As Integer)
                Me._col = value
            End Set
        End Property


        Public Property col_出力 As Integer
            Get
                Return Me._col_出力
            End Get
            Set(value As Integer)
                Me._col_出力 = value
            End Set
        End Property

        Public Property row As Integer
            Get
                Return Me._row
            End Get
            Set(value As Integer)
                Me._row = value
            End Set
        End Property


        Public Property 罫線行間 As Integer
            Get
                Return Me._罫線行間
            End Get
            Set(value As Integer)
                Me._罫線行間 = value
            End Set
        End Property

        Public Property 改行 As String
            Get
                Return Me._改行
            End Get
            Set(value As String)
                Me._改行 = value
            End Set
        End Property

        Public Property 認識文字種 As H2_認識文字種Class
            Get
                Return Me._認識文字種
            End Get
            Set(value As H2_認識文字種Class)
                Me._認識文字種 = value
            End Set
        End Property

        Public Property 先頭空白文字数判定 As Integer
            Get
                Return Me._先頭空白文字数判定
            End Get
            Set(value As Integer)
                Me._先頭空白文字数判定 = value
            End Set
        End Property

        Public Property コード識別キーワード As String
            Get
                Return Me._コード識別キーワード
            End Get
            Set(value As String)
                Me._コード識別キーワード = value
            End Set
        End Property

        Public Property 領域座標 As H2_座標Class
            Get
                Return Me._領域座標
            End Get
            Set(value As H2_座標Class)
                Me._領域座標 = value
            End Set
        End Property

        ''' <summary>
        ''' Copies each property into a fresh instance. Strings are assigned directly, which is
        ''' enough because .NET strings are immutable, and integers are copied by value.
        ''' </summary>
        Public Function Clone() As H2_表_列Class
            Dim c As New H2_表_列Class
            c.名称 = 名称
            c.タイトル名 = タイトル名
            c.名称キーワード = 名称キーワード
            c.col = col
            c.col_出力 = col_出力
            c.row = row
            c.罫線行間 = 罫線行間
            c.改行 = 改行
            ' The nested settings object goes through its own Clone so the two columns never share
            ' it. When it is Nothing, the copy keeps its default Nothing instead of throwing on
            ' the call.
            If 認識文字種 IsNot Nothing Then
                c.認識文字種 = 認識文字種.Clone()
            End If

            c.先頭空白文字数判定 = 先頭空白文字数判定
            c.コード識別キーワード = コード識別キーワード
            ' The area coordinates get the same guard: the copy receives whatever H2_座標Class.Clone
            ' returns, or stays Nothing.
            If 領域座標 IsNot Nothing Then
                c.領域座標 = 領域座標.Clone()
            End If

            Return c
        End Function

    End Class
End Namespace
