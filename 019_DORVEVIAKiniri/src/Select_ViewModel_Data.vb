Imports DalvoNor.Model
Imports DalvoNor.ViewModel

Namespace Global.DORVEVIA.Select

    ''' <summary>
    ''' Data of a master search window (the "Select" windows): the detail items of one master text
    ''' extract, read once through ViewModel_Kensaku.マスターテキスト読込 and kept in the application
    ''' properties under "&lt;master&gt;_明細" and "&lt;master&gt;_明細_dic階層".
    ''' </summary>
    Public MustInherit Class Select_ViewModel_Data
        Private ReadOnly _strMaster As String
        Public Property ItemsSource As List(Of 検索対象)

        Protected Sub New(strMaster As String)
            _strMaster = strMaster
        End Sub

        Public Sub getItemsSource_Meisai_テキスト対応版()
            ItemsSource = New ViewModel_Kensaku().マスターテキスト読込(_strMaster, New List(Of 検索対象))
        End Sub
    End Class

    ''' <summary>Base prices (T116).</summary>
    Public Class Select_ViewModel_Data_基礎単価
        Inherits Select_ViewModel_Data
        ''' <summary>The design-document dataset slot the chosen price is posted to (0: none).</summary>
        Public ReadOnly Property DataSet_Sekkeisyo_No As Integer

        Public Sub New()
            MyBase.New("T116")
        End Sub
        Public Sub New(intDataSet_Sekkeisyo_No As Integer)
            MyBase.New("T116")
            DataSet_Sekkeisyo_No = intDataSet_Sekkeisyo_No
        End Sub
    End Class

    ''' <summary>Unit-price tables (T156).</summary>
    Public Class Select_ViewModel_Data_単価表
        Inherits Select_ViewModel_Data
        Public Sub New()
            MyBase.New("T156")
        End Sub
    End Class

    ''' <summary>Machine-operation tables (T154).</summary>
    Public Class Select_ViewModel_Data_単価表_機械運転
        Inherits Select_ViewModel_Data
        Public Sub New()
            MyBase.New("T154")
        End Sub
    End Class

    ''' <summary>Rental prices (T124).</summary>
    Public Class Select_ViewModel_Data_損料単価
        Inherits Select_ViewModel_Data
        Public Sub New()
            MyBase.New("T124")
        End Sub
    End Class

End Namespace
