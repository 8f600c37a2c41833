''' <summary>
''' Holds one T042 record as nullable numeric and string properties. Each property has a private
''' field and a public constant whose text is the property name. Every setter follows the same path:
''' it compares the incoming value with the stored one through Object.Equals, stores it only when
''' they differ, then calls NotifyPropertyChanged with the matching constant, so PropertyChanged
''' fires once per real change. No setter checks ranges or formats, so any value of the declared
''' type is accepted.
''' </summary>
Public Class Row_T042
    Implements System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' The constant's text matches the property name exactly because it is the name passed to
    ''' PropertyChangedEventArgs; if the property is renamed without this text, bound listeners stop
    ''' receiving its updates.
    ''' </summary>
    Public Const columnT042_B000_制御 As String = "T042_B000_制御"
    ''' <summary>
    ''' Nullable fields start as Nothing, so a new row reports no value rather than zero until a
    ''' setter assigns one.
    ''' </summary>
    Private _T042_B000_制御 As Byte?
    Public Property T042_B000_制御() As Byte?
        Get
            Return Me._T042_B000_制御
        End Get
        Set(ByVal Value As Byte?)
            ' Object.Equals boxes both nullable values and treats two Nothing values as equal, so
            ' assigning Nothing to an unset field raises no event; setting 3 when 3 is already
            ' stored leaves the field and listeners untouched.
            If Not Object.Equals(Me._T042_B000_制御, Value) Then
                Me._T042_B000_制御 = Value
                ' Notification happens after the field is written, so a handler that reads the
                ' property inside PropertyChanged sees the new value.
                Me.NotifyPropertyChanged(columnT042_B000_制御)
            End If
        End Set
    End Property
    Public Const columnT042_L000_設計書No As String = "T042_L000_設計書No"
    Private _T042_L000_設計書No As Integer?
    Public Property T042_L000_設計書No() As Integer?
        Get
            Return Me._T042_L000_設計書No
        End Get
        Set(ByVal Value As Integer?)
            If Not Object.Equals(Me._T042_L000_設計書No, Value) Then
                Me._T042_L000_設計書No = Value
                Me.NotifyPropertyChanged(columnT042_L000_設計書No)
            End If
        End Set
    End Property
    Public Const columnT042_L001_積算No As String = "T042_L001_積算No"
    Private _T042_L001_積算No As Integer?
    Public Property T042_L001_積算No() As Integer?
        Get
            Return Me._T042_L001_積算No
        End Get
        Set(ByVal Value As Integer?)
            If Not Object.Equals(Me._T042_L001_積算No, Value) Then
                Me._T042_L001_積算No = Value
                Me.NotifyPropertyChanged(columnT042_L001_積算No)
            End If
        End Set
    End Property
    Public Const columnT042_L002_階層ID As String = "T042_L002_階層ID"
    Private _T042_L002_階層ID As Integer?
    Public Property T042_L002_階層ID() As Integer?
        Get
            Return Me._T042_L002_階層ID
        End Get
        Set(ByVal Value As Integer?)
            If Not Object.Equals(Me._T042_L002_階層ID, Value) Then
                Me._T042_L002_階層ID = Value
                Me.NotifyPropertyChanged(columnT042_L002_階層ID)
            End If
        End Set
    End Property
    ''' <summary>
    ''' The constant must equal the property name character for character; the numbers embedded in
    ''' it are not checked anywhere in this class.
    ''' </summary>
    Public Const columnT042_I000_区分_0_定数変数_1_一覧_2_規格_3_条件_10_引継変数_13_引継条件_20_単価表_30_集計区分_40_ユーザー集計_50_特殊_60_経費_70_歩掛集計分類_80_市場単価労務歩掛_90_外注_100_水替え_110_明細ユーザー集計区分_120_主たる工種_130_ユニットプライス経費 As String = "T042_I000_区分_0_定数変数_1_一覧_2_規格_3_条件_10_引継変数_13_引継条件_20_単価表_30_集計区分_40_ユーザー集計_50_特殊_60_経費_70_歩掛集計分類_80_市場単価労務歩掛_90_外注_100_水替え_110_明細ユーザー集計区分_120_主たる工種_130_ユニットプライス経費"
    Private _T042_I000_区分_0_定数変数_1_一覧_2_規格_3_条件_10_引継変数_13_引継条件_20_単価表_30_集計区分_40_ユーザー集計_50_特殊_60_経費_70_歩掛集計分類_80_市場単価労務歩掛_90_外注_100_水替え_110_明細ユーザー集計区分_120_主たる工種_130_ユニットプライス経費 As Short?
    Public Property T042_I000_区分_0_定数変数_1_一覧_2_規格_3_条件_10_引継変数_13_引継条件_20_単価表_30_集計区分_40_ユーザー集計_50_特殊_60_経費_70_歩掛集計分類_80_市場単価労務歩掛_90_外注_100_水替え_110_明細ユーザー集計区分_120_主たる工種_130_ユニットプライス経費() As Short?
        Get
            Return Me._T042_I000_区分_0_定数変数_1_一覧_2_規格_3_条件_10_引継変数_13_引継条件_20_単価表_30_集計区分_40_ユーザー集計_50_特殊_60_経費_70_歩掛集計分類_80_市場単価労務歩掛_90_外注_100_水替え_110_明細ユーザー集計区分_120_主たる工種_130_ユニットプライス経費
        End Get
        Set(ByVal Value As Short?)
            ' Any Short passes this comparison and is stored, including values not listed in the
            ' property name; range checking has to happen in the caller.
            If Not Object.Equals(Me._T042_I000_区分_0_定数変数_1_一覧_2_規格_3_条件_10_引継変数_13_引継条件_20_単価表_30_集計区分_40_ユーザー集計_50_特殊_60_経費_70_歩掛集計分類_80_市場単価労務歩掛_90_外注_100_水替え_110_明細ユーザー集計区分_120_主たる工種_130_ユニットプライス経費, Value) Then
                Me._T042_I000_区分_0_定数変数_1_一覧_2_規格_3_条件_10_引継変数_13_引継条件_20_単価表_30_集計区分_40_ユーザー集計_50_特殊_60_経費_70_歩掛集計分類_80_市場単価労務歩掛_90_外注_100_水替え_110_明細ユーザー集計区分_120_主たる工種_130_ユニットプライス経費 = Value
                Me.NotifyPropertyChanged(columnT042_I000_区分_0_定数変数_1_一覧_2_規格_3_条件_10_引継変数_13_引継条件_20_単価表_30_集計区分_40_ユーザー集計_50_特殊_60_経費_70_歩掛集計分類_80_市場単価労務歩掛_90_外注_100_水替え_110_明細ユーザー集計区分_120_主たる工種_130_ユニットプライス経費)
            End If
        End Set
    End Property
    Public Const columnT042_A001_Key_変数名_一覧名_規格順序_選択順 As String = "T042_A001_Key_変数名_一覧名_規格順序_選択順"
    ''' <summary>
    ''' String fields start as String.Empty rather than Nothing, but the setter accepts Nothing:
    ''' assigning Nothing to an empty field compares unequal, stores Nothing and raises the event,
    ''' so readers cannot assume a non-null string.
    ''' </summary>
    Private _T042_A001_Key_変数名_一覧名_規格順序_選択順 As String = String.Empty
    Public Property T042_A001_Key_変数名_一覧名_規格順序_選択順() As String
        Get
            Return Me._T042_A001_Key_変数名_一覧名_規格順序_選択順
        End Get
        Set(ByVal Value As String)
            ' For strings, Object.Equals compares content ordinally, so a different instance with
            ' the same characters raises nothing, while a change only in letter case, such as "a"
            ' to "A", counts as a change.
            If Not Object.Equals(Me._T042_A001_Key_変数名_一覧名_規格順序_選択順, Value) Then
                Me._T042_A001_Key_変数名_一覧名_規格順序_選択順 = Value
                Me.NotifyPropertyChanged(columnT042_A001_Key_変数名_一覧名_規格順序_選択順)
            End If
        End Set
    End Property
    Public Const columnT042_A010_データ_変数値_ID_規格値_選択順 As String = "T042_A010_データ_変数値_ID_規格値_選択順"
    Private _T042_A010_データ_変数値_ID_規格値_選択順 As String = String.Empty
    Public Property T042_A010_データ_変数値_ID_規格値_選択順() As String
        Get
            Return Me._T042_A010_データ_変数値_ID_規格値_選択順
        End Get
        Set(ByVal Value As String)
            If Not Object.Equals(Me._T042_A010_データ_変数値_ID_規格値_選択順, Value) Then
                Me._T042_A010_データ_変数値_ID_規格値_選択順 = Value
                Me.NotifyPropertyChanged(columnT042_A010_データ_変数値_ID_規格値_選択順)
            End If
        End Set
    End Property
    Public Const columnT042_A011_データ_条件ID As String = "T042_A011_データ_条件ID"
    Private _T042_A011_データ_条件ID As String = String.Empty
    Public Property T042_A011_データ_条件ID() As String
        Get
            Return Me._T042_A011_データ_条件ID
        End Get
        Set(ByVal Value As String)
            If Not Object.Equals(Me._T042_A011_データ_条件ID, Value) Then
                Me._T042_A011_データ_条件ID = Value
                Me.NotifyPropertyChanged(columnT042_A011_データ_条件ID)
            End If
        End Set
    End Property
    Public Const columnT042_A012_データ_ユーザー歩掛 As String = "T042_A012_データ_ユーザー歩掛"
    Private _T042_A012_データ_ユーザー歩掛 As String = String.Empty
    Public Property T042_A012_データ_ユーザー歩掛() As String
        Get
            Return Me._T042_A012_データ_ユーザー歩掛
        End Get
        Set(ByVal Value As String)
            If Not Object.Equals(Me._T042_A012_データ_ユーザー歩掛, Value) Then
                Me._T042_A012_データ_ユーザー歩掛 = Value
                Me.NotifyPropertyChanged(columnT042_A012_データ_ユーザー歩掛)
            End If
        End Set
    End Property
    Public Const columnT042_A013_データ_出力順位 As String = "T042_A013_データ_出力順位"
    Private _T042_A013_データ_出力順位 As String = String.Empty
    Public Property T042_A013_データ_出力順位() As String
        Get
            Return Me._T042_A013_データ_出力順位
        End Get
        Set(ByVal Value As String)
            If Not Object.Equals(Me._T042_A013_データ_出力順位, Value) Then
                Me._T042_A013_データ_出力順位 = Value
                Me.NotifyPropertyChanged(columnT042_A013_データ_出力順位)
            End If
        End Set
    End Property
    Public Const columnT042_C010_金額 As String = "T042_C010_金額"
    Private _T042_C010_金額 As Decimal?
    Public Property T042_C010_金額() As Decimal?
        Get
            Return Me._T042_C010_金額
        End Get
        Set(ByVal Value As Decimal?)
            ' Decimal equality ignores trailing zeros: if 1.0 is stored and 1.00 is assigned,
            ' Object.Equals returns True, the field keeps 1.0 and no event fires, so the stored
            ' scale comes from the first of the equal assignments.
            If Not Object.Equals(Me._T042_C010_金額, Value) Then
                Me._T042_C010_金額 = Value
                Me.NotifyPropertyChanged(columnT042_C010_金額)
            End If
        End Set
    End Property
    Public Const columnT042_I010_0_数値型_1_文字型 As String = "T042_I010_0_数値型_1_文字型"
    Private _T042_I010_0_数値型_1_文字型 As Short?
    Public Property T042_I010_0_数値型_1_文字型() As Short?
        Get
            Return Me._T042_I010_0_数値型_1_文字型
        End Get
        Set(ByVal Value As Short?)
            ' As with the other Short property, the setter stores whatever code arrives; the value
            ' is not limited to 0 and 1.
            If Not Object.Equals(Me._T042_I010_0_数値型_1_文字型, Value) Then
                Me._T042_I010_0_数値型_1_文字型 = Value
                Me.NotifyPropertyChanged(columnT042_I010_0_数値型_1_文字型)
            End If
        End Set
    End Property
    Public Const columnT042_M010_0_定数変数_端数処理_エイリアス関数 As String = "T042_M010_0_定数変数_端数処理_エイリアス関数"
    Private _T042_M010_0_定数変数_端数処理_エイリアス関数 As String = String.Empty
    Public Property T042_M010_0_定数変数_端数処理_エイリアス関数() As String
        Get
            Return Me._T042_M010_0_定数変数_端数処理_エイリアス関数
        End Get
        Set(ByVal Value As String)
            If Not Object.Equals(Me._T042_M010_0_定数変数_端数処理_エイリアス関数, Value) Then
                Me._T042_M010_0_定数変数_端数処理_エイリアス関数 = Value
                Me.NotifyPropertyChanged(columnT042_M010_0_定数変数_端数処理_エイリアス関数)
            End If
        End Set
    End Property
    Public Const columnT042_M011_0_定数変数_設定PlusMinus用_経費_手修正 As String = "T042_M011_0_定数変数_設定PlusMinus用_経費_手修正"
    Private _T042_M011_0_定数変数_設定PlusMinus用_経費_手修正 As String = String.Empty
    Public Property T042_M011_0_定数変数_設定PlusMinus用_経費_手修正() As String
        Get
            Return Me._T042_M011_0_定数変数_設定PlusMinus用_経費_手修正
        End Get
        Set(ByVal Value As String)
            If Not Object.Equals(Me._T042_M011_0_定数変数_設定PlusMinus用_経費_手修正, Value) Then
                Me._T042_M011_0_定数変数_設定PlusMinus用_経費_手修正 = Value
                Me.NotifyPropertyChanged(columnT042_M011_0_定数変数_設定PlusMinus用_経費_手修正)
            End If
        End Set
    End Property
    Public Const columnT042_M900_M_予備1 As String = "T042_M900_M_予備1"
    Private _T042_M900_M_予備1 As String = String.Empty
    Public Property T042_M900_M_予備1() As String
        Get
            Return Me._T042_M900_M_予備1
        End Get
        Set(ByVal Value As String)
            If Not Object.Equals(Me._T042_M900_M_予備1, Value) Then
                Me._T042_M900_M_予備1 = Value
                Me.NotifyPropertyChanged(columnT042_M900_M_予備1)
            End If
        End Set
    End Property

    ''' <summary>
    ''' This explicit declaration satisfies INotifyPropertyChanged; data binding subscribes here to
    ''' refresh controls when a property changes.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    ''' <summary>
    ''' All setters build their event arguments the same way through this method. Passing no name
    ''' leaves PropertyName as Nothing, which by the INotifyPropertyChanged convention means that
    ''' all properties changed; the setters here always pass a specific constant.
    ''' </summary>
    Private Sub NotifyPropertyChanged(Optional ByVal propertyName As String = Nothing)
        ' RaiseEvent does nothing when no handler is attached. Otherwise, handlers run
        ' synchronously on the setter's thread before the setter returns.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class
