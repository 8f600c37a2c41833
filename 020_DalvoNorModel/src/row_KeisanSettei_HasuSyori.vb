' Holds the setting values for one named target, loaded from a list of Row_KeisanSettei_Meisai
' rows, plus a simple item row. The row_KeisanSettei_HasuSyori constructor scans the list for rows
' whose target name matches and maps each row's item name onto a property. It then copies header
' fields from the first match. Callers register detail rows under setting names with Add設定値 and
' can look them up with Get設定値対応計算設定明細. After editing the properties, they call 計算設定明細Update to
' push the current values back into those rows; Update does nothing until Add設定値 has been called.
' Row_KeisanSettei_Koumoku is a plain item row whose selection flag notifies bindings.
Imports FenleTra.Common

Public Class row_KeisanSettei_HasuSyori
    Implements ComponentModel.INotifyPropertyChanged
    Public Event PropertyChanged As ComponentModel.PropertyChangedEventHandler Implements ComponentModel.INotifyPropertyChanged.PropertyChanged
    Protected Sub OnPropertyChanged(PropertyName As String)
        RaiseEvent PropertyChanged(Me, New ComponentModel.PropertyChangedEventArgs(PropertyName))
    End Sub
    ''' <summary>
    ''' Defaults give a level range of 0 to 32767, the largest Short value. The list constructor
    ''' chains here first, so these values hold unless an N階層 row supplies MaxLevel; the list never
    ''' sets MinLevel.
    ''' </summary>
    Public Sub New()
        Me.MinLevel = 0
        Me.MaxLevel = 32767
    End Sub
    Public Sub New(
              KeisanSetteiTaisyoMei As String,
              lstKeisanSettei As IEnumerable(Of Row_KeisanSettei_Meisai))

        Me.New()
        ' Every row whose 端数処理設定対象名 equals the given name is examined in list order, so when an
        ' item name appears twice the later row wins. Values go into Integer and Boolean
        ' properties by implicit conversion, so a value that cannot convert throws at runtime
        ' rather than being skipped.
        For Each designList In lstKeisanSettei
            If KeisanSetteiTaisyoMei = designList.端数処理設定対象名 Then
                Select Case designList.端数処理項目名
                    Case 端数処理設定項目名.端数処理方法.ToString
                        Me.端数処理方法 = designList.設定値
                    Case 端数処理設定項目名.端数処理有効桁.ToString
                        Me.端数処理有効桁 = designList.設定値
                    Case 端数処理設定項目名.端数処理丸め桁.ToString
                        ' The 端数処理丸め桁 item fills 端数処理桁数, and 計算設定明細Update later writes it back
                        ' under the key "端数処理桁数".
                        Me.端数処理桁数 = designList.設定値
                    Case 端数処理設定項目名.端数処理強制チェック.ToString
                        Me.強制チェック = designList.設定値
                    Case 端数処理設定項目名.端数処理桁自動位下げ.ToString
                        Me.端数処理桁自動位下げ = designList.設定値
                    Case 端数処理設定項目名.N階層.ToString
                        Dim p As String = designList.設定値
                        ' MaxLevel is passed ByRef as a property, so VB copies it to a temporary
                        ' and writes it back afterwards. A failed parse leaves 0 there, which the
                        ' next line replaces; for example "5" gives 5 and "abc" gives 32767.
                        If Not Integer.TryParse(p, Me.MaxLevel) Then
                            Me.MaxLevel = 32767
                        End If
                    Case Else
                        ' Item names not listed above are ignored, and rows for other targets pass
                        ' the If without effect.
                        Continue For
                End Select
            End If
        Next
        ' Header fields are set only when the list has a row for this target. Otherwise they and
        ' 名称 stay Nothing.
        Dim designListItem = lstKeisanSettei.FirstOrDefault(Function(r) KeisanSetteiTaisyoMei = r.端数処理設定対象名)
        ' Only the first matching row supplies these fields; 管理区分 is taken from 分類１ and 備考 from
        ' 設定区分.
        If designListItem IsNot Nothing Then
            Me.名称 = KeisanSetteiTaisyoMei
            Me.区分 = designListItem.区分
            Me.集計区分 = designListItem.集計区分
            Me.親区分 = designListItem.親区分
            Me.名称_表示用 = designListItem.名称_表示用
            Me.管理区分 = designListItem.分類１
            Me.備考 = designListItem.設定区分
        End If
    End Sub
    ''' <summary>
    ''' The properties from here through プロパティNo store values without raising PropertyChanged, so
    ''' bindings won't see later changes to them.
    ''' </summary>
    Public Property 区分 As String
        Get
            Return Me._区分
        End Get
        Set(value As String)
            Me._区分 = value
        End Set
    End Property
    Public Property 親区分 As String
        Get
            Return Me._親区分
        End Get
        Set(value As String)
            Me._親区分 = value
        End Set
    End Property
    Public Property 集計区分 As String
        Get
            Return Me._集計区分
        End Get
        Set(value As String)
            Me._集計区分 = value
        End Set
    End Property
    Public Property 名称 As String
        Get
            Return Me._名称
        End Get
        Set(value As String)
            Me._名称 = value
        End Set
    End Property
    Public Property 名称_表示用 As String
        Get
            Return Me._名称_表示用
        End Get
        Set(value As String)
            Me._名称_表示用 = value
        End Set
    End Property
    Public Property Comment As String
        Get
            Return Me._Comment
        End Get
        Set(value As String)
            Me._Comment = value
        End Set
    End Property
    Public Property 条件式 As String
        Get
            Return Me._条件式
        End Get
        Set(value As String)
            Me._条件式 = value
        End Set
    End Property
    Public Property 設計書No As Integer
        Get
            Return Me._設計書No
        End Get
        Set(value As Integer)
            Me._設計書No = value
        End Set
    End Property
    Public Property 積算No As Integer
        Get
            Return Me._積算No
        End Get
        Set(value As Integer)
            Me._積算No = value
        End Set
    End Property
    Public Property 階層ID As Integer
        Get
            Return Me._階層ID
        End Get
        Set(value As Integer)
            Me._階層ID = value
        End Set
    End Property
    Public Property 項目名 As String
        Get
            Return Me._項目名
        End Get
        Set(value As String)
            Me._項目名 = value
        End Set
    End Property
    Public Property プロパティNo As Integer()
        Get
            Return Me._プロパティNo
        End Get
        Set(value As Integer())
            Me._プロパティNo = value
        End Set
    End Property

    Dim _区分 As String

    Dim _親区分 As String

    Dim _集計区分 As String

    Dim _名称 As String

    Dim _名称_表示用 As String

    Dim _Comment As String

    Dim _条件式 As String

    Dim _設計書No As Integer

    Dim _積算No As Integer

    Dim _階層ID As Integer

    Dim _項目名 As String

    Dim _プロパティNo As Integer()

    ' 2015/08/19 追加 START
    '-------------------------------------------------------------------------------
    '   端数処理
    '
    '   [戻り値] 
    '
    '   [機能]   計算データ項目（端数処理）
    '   [備考]   
    '-------------------------------------------------------------------------------
    Protected _端数処理方法 As String
    Protected _端数処理桁数 As Integer
    Protected _端数処理有効桁 As Integer
    Protected _端数処理 As String
    ''' <summary>
    ''' Each setter in this group raises PropertyChanged with its own property name on every set,
    ''' even when the value is unchanged.
    ''' </summary>
    Public Property 端数処理 As String
        Get
            Return _端数処理
        End Get
        Set(ByVal value As String)
            _端数処理 = value
            OnPropertyChanged("端数処理")
        End Set
    End Property
    Public Property 端数処理方法 As String
        Get
            Return _端数処理方法
        End Get
        Set(ByVal value As String)
            _端数処理方法 = value
            OnPropertyChanged("端数処理方法")
        End Set
    End Property
    Public Property 端数処理桁数 As Integer
        Get
            Return _端数処理桁数
        End Get
        Set(ByVal value As Integer)
            _端数処理桁数 = value
            OnPropertyChanged("端数処理桁数")
        End Set
    End Property
    Public Property 端数処理有効桁 As Integer
        Get
            Return _端数処理有効桁
        End Get
        Set(ByVal value As Integer)
            _端数処理有効桁 = value
            OnPropertyChanged("端数処理有効桁")
        End Set
    End Property
    ''' <summary>
    ''' The auto-properties from here on do not notify. 強制チェック, 端数処理桁自動位下げ, MaxLevel and the header
    ''' fields are filled by the list constructor; the rest are set only by callers.
    ''' </summary>
    Public Property Is強制チェックEnable As Boolean
    ' 2015,09/17 追加 START
    Public Property 強制チェック As Boolean
    ' 2015,09/17 追加 END

    ' 2016/03/19 追加 START
    Public Property 端数処理桁自動位下げ As Boolean
    Public Property MaxLevel As Integer
    Public Property MinLevel As Integer

    ' 2016/03/09 START
    Public Property 管理区分 As String
    Public Property 備考 As String
    ' 2016/03/09 END


    ' 2018/08/02 追加 START
    Public Property 社内備考 As String
    ' 2018/08/02 追加 END

    Public Property 分類１ As String
    Public Property 分類２ As String
    Public Property 分類３ As String
    ' 設定値と計算設定明細の対応付Dictionary
    Dim _dic設定値対応 As Dictionary(Of String, Row_KeisanSettei_Meisai)

    ''' <summary>
    ''' Maps a setting name to the detail row that stores it, creating the dictionary on first use.
    ''' Registering the same name again replaces the earlier row. A Nothing name throws from
    ''' Dictionary, while a Nothing row is accepted and later skipped by 計算設定明細Update.
    ''' </summary>
    Public Sub Add設定値(設定値名称 As String, Row計算設定明細 As Row_KeisanSettei_Meisai)
        If _dic設定値対応 Is Nothing Then
            _dic設定値対応 = New Dictionary(Of String, Row_KeisanSettei_Meisai)
        End If

        If _dic設定値対応.ContainsKey(設定値名称) Then
            _dic設定値対応(設定値名称) = Row計算設定明細
        Else
            _dic設定値対応.Add(設定値名称, Row計算設定明細)
        End If

    End Sub
    ''' <summary>
    ''' Returns Nothing when nothing was ever registered, when the name is Nothing, or when the name
    ''' is not registered. The Nothing check on the name avoids the Dictionary exception on a null
    ''' key.
    ''' </summary>
    Public Function Get設定値対応計算設定明細(設定値名称 As String) As Row_KeisanSettei_Meisai

        If _dic設定値対応 Is Nothing Then
            Get設定値対応計算設定明細 = Nothing
            Exit Function
        End If

        If 設定値名称 IsNot Nothing AndAlso _dic設定値対応.ContainsKey(設定値名称) Then
            Get設定値対応計算設定明細 = _dic設定値対応(設定値名称)

        Else
            Get設定値対応計算設定明細 = Nothing
        End If

    End Function
    ''' <summary>
    ''' Copies current property values into every registered row whose key is one of five literal
    ''' names. Other keys, and values such as MaxLevel or 端数処理桁自動位下げ, are never written back. The
    ''' dictionary is only read here, so setting 設定値 on its rows during the loop does not disturb
    ''' the enumeration.
    ''' </summary>
    Public Sub 計算設定明細Update()

        If _dic設定値対応 Is Nothing Then

            Exit Sub
        End If

        For Each kvp In _dic設定値対応
            If kvp.Value Is Nothing Then Continue For

            Select Case kvp.Key
                Case "強制チェック"
                    ' The Boolean is written in its ToString form, so True becomes "True"; the
                    ' Integer cases below rely on implicit conversion to the type of 設定値.
                    kvp.Value.設定値 = Me.強制チェック.ToString()
                Case "端数処理"
                    kvp.Value.設定値 = Me.端数処理
                Case "端数処理方法"
                    kvp.Value.設定値 = Me.端数処理方法
                Case "端数処理桁数"
                    kvp.Value.設定値 = Me.端数処理桁数
                Case "端数処理有効桁"
                    kvp.Value.設定値 = Me.端数処理有効桁
            End Select
        Next

    End Sub

    ' 2015/08/19 追加 END

End Class
'-------------------------------------------------------------------------------
'   計算設定項目Row
'
'   [戻り値] 
'
'   [機能]   DataSetから呼び出し元に出力する
'   [備考]   計算設定項目Tableのスキーマと合わせること
'-------------------------------------------------------------------------------
Public Class Row_KeisanSettei_Koumoku
    Implements ComponentModel.INotifyPropertyChanged

    Public Event PropertyChanged As ComponentModel.PropertyChangedEventHandler _
   Implements ComponentModel.INotifyPropertyChanged.PropertyChanged
    Protected Sub OnPropertyChanged(PropertyName As String)
        RaiseEvent PropertyChanged(Me, New ComponentModel.PropertyChangedEventArgs(PropertyName))
    End Sub

    Public Sub New()


    End Sub
    Public Property 分類 As String
        Get
            Return Me._分類
        End Get
        Set(value As String)
            Me._分類 = value
        End Set
    End Property
    Public Property 区分 As String
        Get
            Return Me._区分
        End Get
        Set(value As String)
            Me._区分 = value
        End Set
    End Property
    Public Property 項目名 As String
        Get
            Return Me._項目名
        End Get
        Set(value As String)
            Me._項目名 = value
        End Set
    End Property
    Public Property ID As Integer
        Get
            Return Me._ID
        End Get
        Set(value As Integer)
            Me._ID = value
        End Set
    End Property
    Public Property 親ID As Integer
        Get
            Return Me._親ID
        End Get
        Set(value As Integer)
            Me._親ID = value
        End Set
    End Property
    Public Property 表示順 As Integer
        Get
            Return Me._表示順
        End Get
        Set(value As Integer)
            Me._表示順 = value
        End Set
    End Property
    Public Property タブIndex As Integer
        Get
            Return Me._タブIndex
        End Get
        Set(value As Integer)
            Me._タブIndex = value
        End Set
    End Property
    Public Property キーワード As String
        Get
            Return Me._キーワード
        End Get
        Set(value As String)
            Me._キーワード = value
        End Set
    End Property

    Private _IsSelected As Boolean
    ''' <summary>
    ''' Only IsSelected raises PropertyChanged in this class; the other properties are plain
    ''' storage, so a bound view refreshes only when the selection changes.
    ''' </summary>
    Public Property IsSelected As Boolean
        Get
            Return _IsSelected
        End Get
        Set(value As Boolean)
            _IsSelected = value
            OnPropertyChanged("IsSelected")
        End Set
    End Property

    Dim _分類 As String

    Dim _区分 As String

    Dim _項目名 As String

    Dim _ID As Integer


    Dim _親ID As Integer


    Dim _表示順 As Integer

    Dim _タブIndex As Integer

    Dim _キーワード As String

End Class
