''' <summary>
''' A bindable settings record for one ordering party. Kiso slots 01 to 20 and Sonryou slots 01 to
''' 10 each hold the same six values: 単価種類No, 単価基準テーブル, 単価名, 採用, 適用年月 and 地区. 基準優先順 picks one Kiso
''' slot for the get基準 methods. Most setters raise OnPropertyChanged. The plain auto-properties
''' raise nothing, so bound views do not refresh when only those change. That covers the
''' TankaKijyunTable members, the _設計書保存用 pair, the Hyoujyun and Name members, the CodeFormat group
''' and the Comments_ group.
''' </summary>
Public Class row_HaccyuusyaMaster
    Inherits Row_Select_Base

    ''' <summary>
    ''' The backing members are declared as private auto-properties instead of fields. They carry no
    ''' notification of their own. Only the public wrapper raises OnPropertyChanged.
    ''' </summary>
    Private Property _自動採用 As Boolean
    ''' <summary>
    ''' The private Boolean member starts as False, so a record that never assigns 自動採用 reads False
    ''' rather than some unset state. None of the get基準, list or pack methods in this class reads
    ''' this flag, so its value matters only to code that reads the property itself.
    ''' </summary>
    Public Property 自動採用 As Boolean
        Get
            Return _自動採用
        End Get
        Set(ByVal value As Boolean)
            ' The backing member is written before OnPropertyChanged runs. A handler that reads
            ' 自動採用 back during the notification therefore already sees the new value. Swapping the
            ' two lines would let listeners read the old value.
            _自動採用 = value
            ' The name passed to OnPropertyChanged is a literal. It must be changed together with
            ' the property name on any rename, or bindings stop updating. Every setter in this
            ' class calls it on each assignment, with no check for an unchanged value.
            OnPropertyChanged("自動採用")
        End Set
    End Property

    Private Property _特殊設定 As String
    ''' <summary>
    ''' This String is Nothing until it is assigned, and the getter returns it unchanged. Callers
    ''' must allow for Nothing as well as an empty string. No method in this class interprets the
    ''' text.
    ''' </summary>
    Public Property 特殊設定 As String
        Get
            Return _特殊設定
        End Get
        Set(ByVal value As String)
            _特殊設定 = value
            OnPropertyChanged("特殊設定")
        End Set
    End Property

    Private Property _単価パターンID As String
    ''' <summary>
    ''' Only the ID raises a notification. The name and update date saved next to it are plain
    ''' auto-properties. A view bound to all three refreshes when the ID changes, but can show a
    ''' stale name or date if only those two are changed.
    ''' </summary>
    Public Property 単価パターンID As String
        Get
            Return _単価パターンID
        End Get
        Set(ByVal value As String)
            _単価パターンID = value
            OnPropertyChanged("単価パターンID")
        End Set
    End Property

    ''' <summary>
    ''' A plain auto-property: assigning it raises no change notification, and neither does the date
    ''' below it.
    ''' </summary>
    Public Property 単価パターン名称_設計書保存用 As String
    ''' <summary>
    ''' DateTime is a value type, so an unset value is DateTime.MinValue rather than Nothing. Code
    ''' that needs to know whether a date was ever stored has to compare against MinValue, because a
    ''' test for Nothing never succeeds.
    ''' </summary>
    Public Property 単価パターン更新日_設計書保存用 As DateTime

    Private Property _部局名 As String
    ''' <summary>
    ''' 部局名 and the 発注者名 variants below are independent strings. No method in this class derives one
    ''' from another or copies one into another, so each must be assigned on its own.
    ''' </summary>
    Public Property 部局名 As String
        Get
            Return _部局名
        End Get
        Set(ByVal value As String)
            _部局名 = value
            OnPropertyChanged("部局名")
        End Set
    End Property

    Private Property _工事情報_発注者名 As String
    Public Property 工事情報_発注者名 As String
        Get
            Return _工事情報_発注者名
        End Get
        Set(ByVal value As String)
            _工事情報_発注者名 = value
            OnPropertyChanged("工事情報_発注者名")
        End Set
    End Property

    Private Property _発注者名_発注データ As String
    Public Property 発注者名_発注データ As String
        Get
            Return _発注者名_発注データ
        End Get
        Set(ByVal value As String)
            _発注者名_発注データ = value
            OnPropertyChanged("発注者名_発注データ")
        End Set
    End Property

    Private Property _発注者名_施工Ｐ様式 As String
    ''' <summary>
    ''' The property name contains a full-width Ｐ, and the literal passed to OnPropertyChanged uses
    ''' the same character. If the two ever differ, even only in character width, the names no
    ''' longer match and bindings to this property stop refreshing.
    ''' </summary>
    Public Property 発注者名_施工Ｐ様式 As String
        Get
            Return _発注者名_施工Ｐ様式
        End Get
        Set(ByVal value As String)
            _発注者名_施工Ｐ様式 = value
            OnPropertyChanged("発注者名_施工Ｐ様式")
        End Set
    End Property

    Private Property _発注者名_施工Ｐ計算 As String
    ''' <summary>
    ''' The same full-width Ｐ rule applies here. The literal in the setter must match this
    ''' declaration character for character.
    ''' </summary>
    Public Property 発注者名_施工Ｐ計算 As String
        Get
            Return _発注者名_施工Ｐ計算
        End Get
        Set(ByVal value As String)
            _発注者名_施工Ｐ計算 = value
            OnPropertyChanged("発注者名_施工Ｐ計算")
        End Set
    End Property

    Private Property _歩掛年度 As String
    ''' <summary>
    ''' The year and its two rules are three separate strings. No method here combines them or
    ''' checks one against another. Assigning a rule does not recompute 歩掛年度, and assigning the year
    ''' does not validate it against a rule.
    ''' </summary>
    Public Property 歩掛年度 As String
        Get
            Return _歩掛年度
        End Get
        Set(ByVal value As String)
            _歩掛年度 = value
            OnPropertyChanged("歩掛年度")
        End Set
    End Property

    Private Property _歩掛年度ルール As String
    Public Property 歩掛年度ルール As String
        Get
            Return _歩掛年度ルール
        End Get
        Set(ByVal value As String)
            _歩掛年度ルール = value
            OnPropertyChanged("歩掛年度ルール")
        End Set
    End Property
    Private Property _歩掛年月ルール As String
    Public Property 歩掛年月ルール As String
        Get
            Return _歩掛年月ルール
        End Get
        Set(ByVal value As String)
            _歩掛年月ルール = value
            OnPropertyChanged("歩掛年月ルール")
        End Set
    End Property

    Private Property _基準優先順 As Integer
    ''' <summary>
    ''' Selects which Kiso slot, 1 to 20, the get基準 methods read. The value is not checked against
    ''' the slots that are actually filled. A priority that points past the first empty 単価基準テーブル
    ''' still returns that slot's values, even though get基礎単価設定 would not list the slot.
    ''' </summary>
    Public Property 基準優先順 As Integer
        Get
            ' The getter never returns 0. An unset or zero value is replaced by 1 and written back
            ' to the field without raising OnPropertyChanged, so slot 1 is the default priority.
            ' Negative values and values above 20 are returned as they are, and they send every
            ' get基準 method to its Case Else.
            If _基準優先順 = 0 Then _基準優先順 = 1
            Return _基準優先順
        End Get
        Set(ByVal value As Integer)
            ' Any Integer is stored, including 0, negative numbers and values above 20. Assigning
            ' 0 raises a notification, but any read that follows returns 1 and stores it. That
            ' includes the read a binding makes in response to the notification.
            _基準優先順 = value
            OnPropertyChanged("基準優先順")
        End Set
    End Property

    Private Property _地区コード As String
    ''' <summary>
    ''' Holds several codes separated by ";" for get基準_地区コード. The split does not trim, so codes
    ''' should be stored without surrounding spaces.
    ''' </summary>
    Public Property 地区コード As String
        Get
            Return _地区コード
        End Get
        Set(ByVal value As String)
            ' A new code list raises a notification under 地区コード only. get基準_地区コード splits the
            ' string again on every call, so a list a caller obtained earlier does not follow
            ' later assignments.
            _地区コード = value
            OnPropertyChanged("地区コード")
        End Set
    End Property

    ''' <summary>
    ''' A plain auto-property with no change notification, unlike 地区コード above it.
    ''' </summary>
    Public Property 地区_マスター表示用文字 As String

#Region "基礎単価設定"

    Private Property _Kiso01TankaSyuruiNo As Integer
    ''' <summary>
    ''' Slot 1 is the slot every get基準 method reads while 基準優先順 is unset, because that getter
    ''' reports 1 by default. It is also the first slot get基礎単価設定 tests. The default priority and
    ''' the head of the list therefore point at the same slot.
    ''' </summary>
    Public Property Kiso01TankaSyuruiNo As Integer
        Get
            Return _Kiso01TankaSyuruiNo
        End Get
        Set(ByVal value As Integer)
            _Kiso01TankaSyuruiNo = value
            ' Changing this number can change which slot get指定単価種類Noが一番初めに出現する基礎単価優先順の値 reports,
            ' because that search compares the numbers slot by slot and stops at the first equal
            ' one. Example: if slots 1 and 4 both hold 12, setting this slot to 13 moves the match
            ' for 12 to slot 4.
            OnPropertyChanged("Kiso01TankaSyuruiNo")
        End Set
    End Property
    ''' <summary>
    ''' This table name decides whether the slot is listed by get基礎単価設定. Assigning it raises no
    ''' notification, even though it controls that list. The same holds for every
    ''' KisoNNTankaKijyunTable.
    ''' </summary>
    Public Property Kiso01TankaKijyunTable As String

    Private Property _Kiso01TankaName As String
    ''' <summary>
    ''' get基準_単価名 returns this name when the priority is 1, and it is copied into TankaName of the
    ''' Order 1 row. No method here uses the name as a key. Slots are told apart only by position
    ''' and by their 単価種類No.
    ''' </summary>
    Public Property Kiso01TankaName As String
        Get
            Return _Kiso01TankaName
        End Get
        Set(ByVal value As String)
            _Kiso01TankaName = value
            OnPropertyChanged("Kiso01TankaName")
        End Set
    End Property

    Private Property _Kiso01Saiyou As String
    ''' <summary>
    ''' Holds the 採用 text as stored. get基準_採用単価区分 translates it for a month through ルールによる単価採用.
    ''' get基礎単価設定 and the 単価種類No search copy it untranslated. Only text that equals one of the rule
    ''' strings exactly is translated.
    ''' </summary>
    Public Property Kiso01Saiyou As String
        Get
            Return _Kiso01Saiyou
        End Get
        Set(ByVal value As String)
            _Kiso01Saiyou = value
            OnPropertyChanged("Kiso01Saiyou")
        End Set
    End Property

    Private Property _Kiso01TekiyouNengetu As String
    ''' <summary>
    ''' The month is kept as text. ルールによる単価採用 takes its month as an Integer parameter, and nothing
    ''' in this class turns this string into that number. The two are separate inputs.
    ''' </summary>
    Public Property Kiso01TekiyouNengetu As String
        Get
            Return _Kiso01TekiyouNengetu
        End Get
        Set(ByVal value As String)
            _Kiso01TekiyouNengetu = value
            OnPropertyChanged("Kiso01TekiyouNengetu")
        End Set
    End Property

    Private Property _Kiso01Chiku As String
    ''' <summary>
    ''' get基礎単価設定 copies this into row.Chiku, and the 単価種類No search hands it back through its 地区
    ''' argument. Neither path interprets the text. It is passed on exactly as stored, Nothing
    ''' included.
    ''' </summary>
    Public Property Kiso01Chiku As String
        Get
            Return _Kiso01Chiku
        End Get
        Set(ByVal value As String)
            _Kiso01Chiku = value
            OnPropertyChanged("Kiso01Chiku")
        End Set
    End Property

    Private Property _Kiso02TankaSyuruiNo As Integer
    ''' <summary>
    ''' With 基準優先順 set to 2, each get基準 method returns the matching Kiso02 member. Example:
    ''' Kiso02TankaSyuruiNo = 15 makes get基準_単価種類No return "15", even if slot 1 holds a different
    ''' number.
    ''' </summary>
    Public Property Kiso02TankaSyuruiNo As Integer
        Get
            Return _Kiso02TankaSyuruiNo
        End Get
        Set(ByVal value As Integer)
            _Kiso02TankaSyuruiNo = value
            OnPropertyChanged("Kiso02TankaSyuruiNo")
        End Set
    End Property
    ''' <summary>
    ''' get基礎単価設定 lists slot 2 only while Kiso01TankaKijyunTable is also non-empty. Example: slot 1
    ''' empty and this name set gives an empty list, yet a priority of 2 still makes get基準_単価基準テーブル
    ''' return this name.
    ''' </summary>
    Public Property Kiso02TankaKijyunTable As String

    Private Property _Kiso02TankaName As String
    Public Property Kiso02TankaName As String
        Get
            Return _Kiso02TankaName
        End Get
        Set(ByVal value As String)
            _Kiso02TankaName = value
            OnPropertyChanged("Kiso02TankaName")
        End Set
    End Property

    Private Property _Kiso02Saiyou As String
    Public Property Kiso02Saiyou As String
        Get
            Return _Kiso02Saiyou
        End Get
        Set(ByVal value As String)
            _Kiso02Saiyou = value
            OnPropertyChanged("Kiso02Saiyou")
        End Set
    End Property

    Private Property _Kiso02TekiyouNengetu As String
    Public Property Kiso02TekiyouNengetu As String
        Get
            Return _Kiso02TekiyouNengetu
        End Get
        Set(ByVal value As String)
            _Kiso02TekiyouNengetu = value
            OnPropertyChanged("Kiso02TekiyouNengetu")
        End Set
    End Property

    Private Property _Kiso02Chiku As String
    Public Property Kiso02Chiku As String
        Get
            Return _Kiso02Chiku
        End Get
        Set(ByVal value As String)
            _Kiso02Chiku = value
            OnPropertyChanged("Kiso02Chiku")
        End Set
    End Property

    Private Property _Kiso03TankaSyuruiNo As Integer
    ''' <summary>
    ''' Slot 3 declares its Chiku member before TekiyouNengetu, unlike the other slots. The methods
    ''' in this class name every member explicitly, so a priority of 3 still reads Kiso03Chiku
    ''' through get基準_地区ルール and Kiso03TekiyouNengetu through get基準_適用年月.
    ''' </summary>
    Public Property Kiso03TankaSyuruiNo As Integer
        Get
            Return _Kiso03TankaSyuruiNo
        End Get
        Set(ByVal value As Integer)
            _Kiso03TankaSyuruiNo = value
            OnPropertyChanged("Kiso03TankaSyuruiNo")
        End Set
    End Property
    ''' <summary>
    ''' Third in the list. Example: table names in slots 1, 2 and 3 and none in slot 4 give three
    ''' rows with Order 1, 2 and 3. The chain of If blocks returns at slot 4 and never reads slots 5
    ''' to 20.
    ''' </summary>
    Public Property Kiso03TankaKijyunTable As String

    Private Property _Kiso03TankaName As String
    Public Property Kiso03TankaName As String
        Get
            Return _Kiso03TankaName
        End Get
        Set(ByVal value As String)
            _Kiso03TankaName = value
            OnPropertyChanged("Kiso03TankaName")
        End Set
    End Property

    Private Property _Kiso03Saiyou As String
    Public Property Kiso03Saiyou As String
        Get
            Return _Kiso03Saiyou
        End Get
        Set(ByVal value As String)
            _Kiso03Saiyou = value
            OnPropertyChanged("Kiso03Saiyou")
        End Set
    End Property

    Private Property _Kiso03Chiku As String
    Public Property Kiso03Chiku As String
        Get
            Return _Kiso03Chiku
        End Get
        Set(ByVal value As String)
            _Kiso03Chiku = value
            OnPropertyChanged("Kiso03Chiku")
        End Set
    End Property

    Private Property _Kiso03TekiyouNengetu As String
    Public Property Kiso03TekiyouNengetu As String
        Get
            Return _Kiso03TekiyouNengetu
        End Get
        Set(ByVal value As String)
            _Kiso03TekiyouNengetu = value
            OnPropertyChanged("Kiso03TekiyouNengetu")
        End Set
    End Property

    Private Property _Kiso04TankaSyuruiNo As Integer
    ''' <summary>
    ''' A priority of 4 makes get基準_採用単価区分 read Kiso04Saiyou. If that text is one of the period
    ''' rules, the result depends on the month the caller passes. Any other text comes back exactly
    ''' as stored.
    ''' </summary>
    Public Property Kiso04TankaSyuruiNo As Integer
        Get
            Return _Kiso04TankaSyuruiNo
        End Get
        Set(ByVal value As Integer)
            _Kiso04TankaSyuruiNo = value
            OnPropertyChanged("Kiso04TankaSyuruiNo")
        End Set
    End Property
    Public Property Kiso04TankaKijyunTable As String

    Private Property _Kiso04TankaName As String
    Public Property Kiso04TankaName As String
        Get
            Return _Kiso04TankaName
        End Get
        Set(ByVal value As String)
            _Kiso04TankaName = value
            OnPropertyChanged("Kiso04TankaName")
        End Set
    End Property

    Private Property _Kiso04Saiyou As String
    Public Property Kiso04Saiyou As String
        Get
            Return _Kiso04Saiyou
        End Get
        Set(ByVal value As String)
            _Kiso04Saiyou = value
            OnPropertyChanged("Kiso04Saiyou")
        End Set
    End Property

    Private Property _Kiso04TekiyouNengetu As String
    Public Property Kiso04TekiyouNengetu As String
        Get
            Return _Kiso04TekiyouNengetu
        End Get
        Set(ByVal value As String)
            _Kiso04TekiyouNengetu = value
            OnPropertyChanged("Kiso04TekiyouNengetu")
        End Set
    End Property

    Private Property _Kiso04Chiku As String
    Public Property Kiso04Chiku As String
        Get
            Return _Kiso04Chiku
        End Get
        Set(ByVal value As String)
            _Kiso04Chiku = value
            OnPropertyChanged("Kiso04Chiku")
        End Set
    End Property

    Private Property _Kiso05TankaSyuruiNo As Integer
    Public Property Kiso05TankaSyuruiNo As Integer
        Get
            Return _Kiso05TankaSyuruiNo
        End Get
        Set(ByVal value As Integer)
            _Kiso05TankaSyuruiNo = value
            OnPropertyChanged("Kiso05TankaSyuruiNo")
        End Set
    End Property
    ''' <summary>
    ''' The 単価種類No search reaches this slot only when slots 1 to 4 hold other numbers. It never
    ''' tests the table name, so a number left here after this table name is cleared can still be
    ''' found, although get基礎単価設定 no longer lists the slot.
    ''' </summary>
    Public Property Kiso05TankaKijyunTable As String

    Private Property _Kiso05TankaName As String
    Public Property Kiso05TankaName As String
        Get
            Return _Kiso05TankaName
        End Get
        Set(ByVal value As String)
            _Kiso05TankaName = value
            OnPropertyChanged("Kiso05TankaName")
        End Set
    End Property

    Private Property _Kiso05Saiyou As String
    Public Property Kiso05Saiyou As String
        Get
            Return _Kiso05Saiyou
        End Get
        Set(ByVal value As String)
            _Kiso05Saiyou = value
            OnPropertyChanged("Kiso05Saiyou")
        End Set
    End Property

    Private Property _Kiso05TekiyouNengetu As String
    Public Property Kiso05TekiyouNengetu As String
        Get
            Return _Kiso05TekiyouNengetu
        End Get
        Set(ByVal value As String)
            _Kiso05TekiyouNengetu = value
            OnPropertyChanged("Kiso05TekiyouNengetu")
        End Set
    End Property

    Private Property _Kiso05Chiku As String
    Public Property Kiso05Chiku As String
        Get
            Return _Kiso05Chiku
        End Get
        Set(ByVal value As String)
            _Kiso05Chiku = value
            OnPropertyChanged("Kiso05Chiku")
        End Set
    End Property

    Private Property _Kiso06TankaSyuruiNo As Integer
    Public Property Kiso06TankaSyuruiNo As Integer
        Get
            Return _Kiso06TankaSyuruiNo
        End Get
        Set(ByVal value As Integer)
            _Kiso06TankaSyuruiNo = value
            OnPropertyChanged("Kiso06TankaSyuruiNo")
        End Set
    End Property
    ''' <summary>
    ''' Clearing this name removes slot 6 and every later slot from get基礎単価設定, because the list ends
    ''' at the first empty name. The slot's other members are not cleared, and the get基準 methods and
    ''' the 単価種類No search still read them.
    ''' </summary>
    Public Property Kiso06TankaKijyunTable As String

    Private Property _Kiso06TankaName As String
    Public Property Kiso06TankaName As String
        Get
            Return _Kiso06TankaName
        End Get
        Set(ByVal value As String)
            _Kiso06TankaName = value
            OnPropertyChanged("Kiso06TankaName")
        End Set
    End Property

    Private Property _Kiso06Saiyou As String
    Public Property Kiso06Saiyou As String
        Get
            Return _Kiso06Saiyou
        End Get
        Set(ByVal value As String)
            _Kiso06Saiyou = value
            OnPropertyChanged("Kiso06Saiyou")
        End Set
    End Property

    Private Property _Kiso06TekiyouNengetu As String
    Public Property Kiso06TekiyouNengetu As String
        Get
            Return _Kiso06TekiyouNengetu
        End Get
        Set(ByVal value As String)
            _Kiso06TekiyouNengetu = value
            OnPropertyChanged("Kiso06TekiyouNengetu")
        End Set
    End Property

    Private Property _Kiso06Chiku As String
    Public Property Kiso06Chiku As String
        Get
            Return _Kiso06Chiku
        End Get
        Set(ByVal value As String)
            _Kiso06Chiku = value
            OnPropertyChanged("Kiso06Chiku")
        End Set
    End Property

    Private Property _Kiso07TankaSyuruiNo As Integer
    Public Property Kiso07TankaSyuruiNo As Integer
        Get
            Return _Kiso07TankaSyuruiNo
        End Get
        Set(ByVal value As Integer)
            _Kiso07TankaSyuruiNo = value
            OnPropertyChanged("Kiso07TankaSyuruiNo")
        End Set
    End Property
    ''' <summary>
    ''' Assigning a name here lengthens the list only when slots 1 to 6 are also filled. With six
    ''' filled slots this becomes the seventh row, Order 7, and it carries Kiso07Saiyou
    ''' untranslated.
    ''' </summary>
    Public Property Kiso07TankaKijyunTable As String

    Private Property _Kiso07TankaName As String
    Public Property Kiso07TankaName As String
        Get
            Return _Kiso07TankaName
        End Get
        Set(ByVal value As String)
            _Kiso07TankaName = value
            OnPropertyChanged("Kiso07TankaName")
        End Set
    End Property

    Private Property _Kiso07Saiyou As String
    Public Property Kiso07Saiyou As String
        Get
            Return _Kiso07Saiyou
        End Get
        Set(ByVal value As String)
            _Kiso07Saiyou = value
            OnPropertyChanged("Kiso07Saiyou")
        End Set
    End Property

    Private Property _Kiso07TekiyouNengetu As String
    Public Property Kiso07TekiyouNengetu As String
        Get
            Return _Kiso07TekiyouNengetu
        End Get
        Set(ByVal value As String)
            _Kiso07TekiyouNengetu = value
            OnPropertyChanged("Kiso07TekiyouNengetu")
        End Set
    End Property

    Private Property _Kiso07Chiku As String
    Public Property Kiso07Chiku As String
        Get
            Return _Kiso07Chiku
        End Get
        Set(ByVal value As String)
            _Kiso07Chiku = value
            OnPropertyChanged("Kiso07Chiku")
        End Set
    End Property

    Private Property _Kiso08TankaSyuruiNo As Integer
    Public Property Kiso08TankaSyuruiNo As Integer
        Get
            Return _Kiso08TankaSyuruiNo
        End Get
        Set(ByVal value As Integer)
            _Kiso08TankaSyuruiNo = value
            OnPropertyChanged("Kiso08TankaSyuruiNo")
        End Set
    End Property
    ''' <summary>
    ''' A priority of 8 makes get基準_単価基準テーブル return this name. The name is Nothing if it was never
    ''' assigned, and that method does not fall back to another slot the way a caller might expect
    ''' from the list.
    ''' </summary>
    Public Property Kiso08TankaKijyunTable As String

    Private Property _Kiso08TankaName As String
    Public Property Kiso08TankaName As String
        Get
            Return _Kiso08TankaName
        End Get
        Set(ByVal value As String)
            _Kiso08TankaName = value
            OnPropertyChanged("Kiso08TankaName")
        End Set
    End Property

    Private Property _Kiso08Saiyou As String
    Public Property Kiso08Saiyou As String
        Get
            Return _Kiso08Saiyou
        End Get
        Set(ByVal value As String)
            _Kiso08Saiyou = value
            OnPropertyChanged("Kiso08Saiyou")
        End Set
    End Property

    Private Property _Kiso08TekiyouNengetu As String
    Public Property Kiso08TekiyouNengetu As String
        Get
            Return _Kiso08TekiyouNengetu
        End Get
        Set(ByVal value As String)
            _Kiso08TekiyouNengetu = value
            OnPropertyChanged("Kiso08TekiyouNengetu")
        End Set
    End Property

    Private Property _Kiso08Chiku As String
    Public Property Kiso08Chiku As String
        Get
            Return _Kiso08Chiku
        End Get
        Set(ByVal value As String)
            _Kiso08Chiku = value
            OnPropertyChanged("Kiso08Chiku")
        End Set
    End Property

    Private Property _Kiso09TankaSyuruiNo As Integer
    Public Property Kiso09TankaSyuruiNo As Integer
        Get
            Return _Kiso09TankaSyuruiNo
        End Get
        Set(ByVal value As Integer)
            _Kiso09TankaSyuruiNo = value
            OnPropertyChanged("Kiso09TankaSyuruiNo")
        End Set
    End Property
    ''' <summary>
    ''' get指定単価種類Noが一番初めに出現する基礎単価優先順の値 reaches slot 9 only when none of slots 1 to 8 holds the
    ''' requested number. Example: a request for 30 with 30 stored in slots 9 and 12 fills the ByRef
    ''' arguments from slot 9 only.
    ''' </summary>
    Public Property Kiso09TankaKijyunTable As String

    Private Property _Kiso09TankaName As String
    Public Property Kiso09TankaName As String
        Get
            Return _Kiso09TankaName
        End Get
        Set(ByVal value As String)
            _Kiso09TankaName = value
            OnPropertyChanged("Kiso09TankaName")
        End Set
    End Property

    Private Property _Kiso09Saiyou As String
    Public Property Kiso09Saiyou As String
        Get
            Return _Kiso09Saiyou
        End Get
        Set(ByVal value As String)
            _Kiso09Saiyou = value
            OnPropertyChanged("Kiso09Saiyou")
        End Set
    End Property

    Private Property _Kiso09TekiyouNengetu As String
    Public Property Kiso09TekiyouNengetu As String
        Get
            Return _Kiso09TekiyouNengetu
        End Get
        Set(ByVal value As String)
            _Kiso09TekiyouNengetu = value
            OnPropertyChanged("Kiso09TekiyouNengetu")
        End Set
    End Property

    Private Property _Kiso09Chiku As String
    Public Property Kiso09Chiku As String
        Get
            Return _Kiso09Chiku
        End Get
        Set(ByVal value As String)
            _Kiso09Chiku = value
            OnPropertyChanged("Kiso09Chiku")
        End Set
    End Property

    Private Property _Kiso10TankaSyuruiNo As Integer
    Public Property Kiso10TankaSyuruiNo As Integer
        Get
            Return _Kiso10TankaSyuruiNo
        End Get
        Set(ByVal value As Integer)
            _Kiso10TankaSyuruiNo = value
            OnPropertyChanged("Kiso10TankaSyuruiNo")
        End Set
    End Property
    ''' <summary>
    ''' Becomes the Order 10 row when slots 1 to 10 are all filled. Each row takes the values
    ''' current at the time of the call. Assigning Kiso10TankaName afterwards does not change a row
    ''' that was already returned.
    ''' </summary>
    Public Property Kiso10TankaKijyunTable As String

    Private Property _Kiso10TankaName As String
    Public Property Kiso10TankaName As String
        Get
            Return _Kiso10TankaName
        End Get
        Set(ByVal value As String)
            _Kiso10TankaName = value
            OnPropertyChanged("Kiso10TankaName")
        End Set
    End Property

    Private Property _Kiso10Saiyou As String
    Public Property Kiso10Saiyou As String
        Get
            Return _Kiso10Saiyou
        End Get
        Set(ByVal value As String)
            _Kiso10Saiyou = value
            OnPropertyChanged("Kiso10Saiyou")
        End Set
    End Property

    Private Property _Kiso10TekiyouNengetu As String
    Public Property Kiso10TekiyouNengetu As String
        Get
            Return _Kiso10TekiyouNengetu
        End Get
        Set(ByVal value As String)
            _Kiso10TekiyouNengetu = value
            OnPropertyChanged("Kiso10TekiyouNengetu")
        End Set
    End Property

    Private Property _Kiso10Chiku As String
    Public Property Kiso10Chiku As String
        Get
            Return _Kiso10Chiku
        End Get
        Set(ByVal value As String)
            _Kiso10Chiku = value
            OnPropertyChanged("Kiso10Chiku")
        End Set
    End Property

    Private Property _Kiso11TankaSyuruiNo As Integer
    Public Property Kiso11TankaSyuruiNo As Integer
        Get
            Return _Kiso11TankaSyuruiNo
        End Get
        Set(ByVal value As Integer)
            _Kiso11TankaSyuruiNo = value
            OnPropertyChanged("Kiso11TankaSyuruiNo")
        End Set
    End Property
    ''' <summary>
    ''' Each get基準 method has one explicit Select arm per slot, and get基礎単価設定 and the search have
    ''' one block per slot. A 21st slot would need a new arm or block in every one of those methods.
    ''' Without it, a priority of 21 falls to Case Else.
    ''' </summary>
    Public Property Kiso11TankaKijyunTable As String

    Private Property _Kiso11TankaName As String
    Public Property Kiso11TankaName As String
        Get
            Return _Kiso11TankaName
        End Get
        Set(ByVal value As String)
            _Kiso11TankaName = value
            OnPropertyChanged("Kiso11TankaName")
        End Set
    End Property

    Private Property _Kiso11Saiyou As String
    Public Property Kiso11Saiyou As String
        Get
            Return _Kiso11Saiyou
        End Get
        Set(ByVal value As String)
            _Kiso11Saiyou = value
            OnPropertyChanged("Kiso11Saiyou")
        End Set
    End Property

    Private Property _Kiso11TekiyouNengetu As String
    Public Property Kiso11TekiyouNengetu As String
        Get
            Return _Kiso11TekiyouNengetu
        End Get
        Set(ByVal value As String)
            _Kiso11TekiyouNengetu = value
            OnPropertyChanged("Kiso11TekiyouNengetu")
        End Set
    End Property

    Private Property _Kiso11Chiku As String
    Public Property Kiso11Chiku As String
        Get
            Return _Kiso11Chiku
        End Get
        Set(ByVal value As String)
            _Kiso11Chiku = value
            OnPropertyChanged("Kiso11Chiku")
        End Set
    End Property

    Private Property _Kiso12TankaSyuruiNo As Integer
    Public Property Kiso12TankaSyuruiNo As Integer
        Get
            Return _Kiso12TankaSyuruiNo
        End Get
        Set(ByVal value As Integer)
            _Kiso12TankaSyuruiNo = value
            OnPropertyChanged("Kiso12TankaSyuruiNo")
        End Set
    End Property
    ''' <summary>
    ''' Example of the list and the priority disagreeing: a priority of 12 with this name filled but
    ''' Kiso05TankaKijyunTable empty. The get基準 methods read slot 12, while get基礎単価設定 returns only
    ''' four rows, Order 1 to 4.
    ''' </summary>
    Public Property Kiso12TankaKijyunTable As String

    Private Property _Kiso12TankaName As String
    Public Property Kiso12TankaName As String
        Get
            Return _Kiso12TankaName
        End Get
        Set(ByVal value As String)
            _Kiso12TankaName = value
            OnPropertyChanged("Kiso12TankaName")
        End Set
    End Property

    Private Property _Kiso12Saiyou As String
    Public Property Kiso12Saiyou As String
        Get
            Return _Kiso12Saiyou
        End Get
        Set(ByVal value As String)
            _Kiso12Saiyou = value
            OnPropertyChanged("Kiso12Saiyou")
        End Set
    End Property

    Private Property _Kiso12TekiyouNengetu As String
    Public Property Kiso12TekiyouNengetu As String
        Get
            Return _Kiso12TekiyouNengetu
        End Get
        Set(ByVal value As String)
            _Kiso12TekiyouNengetu = value
            OnPropertyChanged("Kiso12TekiyouNengetu")
        End Set
    End Property

    Private Property _Kiso12Chiku As String
    Public Property Kiso12Chiku As String
        Get
            Return _Kiso12Chiku
        End Get
        Set(ByVal value As String)
            _Kiso12Chiku = value
            OnPropertyChanged("Kiso12Chiku")
        End Set
    End Property

    Private Property _Kiso13TankaSyuruiNo As Integer
    Public Property Kiso13TankaSyuruiNo As Integer
        Get
            Return _Kiso13TankaSyuruiNo
        End Get
        Set(ByVal value As Integer)
            _Kiso13TankaSyuruiNo = value
            OnPropertyChanged("Kiso13TankaSyuruiNo")
        End Set
    End Property
    ''' <summary>
    ''' The Integer is copied unchanged into TankaSyuruiNo of the Order 13 row. get基準_単価種類No turns
    ''' the same number into text. The list keeps it numeric while the get基準 method does not.
    ''' </summary>
    Public Property Kiso13TankaKijyunTable As String

    Private Property _Kiso13TankaName As String
    Public Property Kiso13TankaName As String
        Get
            Return _Kiso13TankaName
        End Get
        Set(ByVal value As String)
            _Kiso13TankaName = value
            OnPropertyChanged("Kiso13TankaName")
        End Set
    End Property

    Private Property _Kiso13Saiyou As String
    Public Property Kiso13Saiyou As String
        Get
            Return _Kiso13Saiyou
        End Get
        Set(ByVal value As String)
            _Kiso13Saiyou = value
            OnPropertyChanged("Kiso13Saiyou")
        End Set
    End Property

    Private Property _Kiso13TekiyouNengetu As String
    Public Property Kiso13TekiyouNengetu As String
        Get
            Return _Kiso13TekiyouNengetu
        End Get
        Set(ByVal value As String)
            _Kiso13TekiyouNengetu = value
            OnPropertyChanged("Kiso13TekiyouNengetu")
        End Set
    End Property

    Private Property _Kiso13Chiku As String
    Public Property Kiso13Chiku As String
        Get
            Return _Kiso13Chiku
        End Get
        Set(ByVal value As String)
            _Kiso13Chiku = value
            OnPropertyChanged("Kiso13Chiku")
        End Set
    End Property

    Private Property _Kiso14TankaSyuruiNo As Integer
    Public Property Kiso14TankaSyuruiNo As Integer
        Get
            Return _Kiso14TankaSyuruiNo
        End Get
        Set(ByVal value As Integer)
            _Kiso14TankaSyuruiNo = value
            OnPropertyChanged("Kiso14TankaSyuruiNo")
        End Set
    End Property
    ''' <summary>
    ''' Example: names in slots 1 to 14 and none in slot 15 give fourteen rows. The last row
    ''' returned has Order 14, and the builder returns before it reads slots 16 to 20.
    ''' </summary>
    Public Property Kiso14TankaKijyunTable As String

    Private Property _Kiso14TankaName As String
    Public Property Kiso14TankaName As String
        Get
            Return _Kiso14TankaName
        End Get
        Set(ByVal value As String)
            _Kiso14TankaName = value
            OnPropertyChanged("Kiso14TankaName")
        End Set
    End Property

    Private Property _Kiso14Saiyou As String
    Public Property Kiso14Saiyou As String
        Get
            Return _Kiso14Saiyou
        End Get
        Set(ByVal value As String)
            _Kiso14Saiyou = value
            OnPropertyChanged("Kiso14Saiyou")
        End Set
    End Property

    Private Property _Kiso14TekiyouNengetu As String
    Public Property Kiso14TekiyouNengetu As String
        Get
            Return _Kiso14TekiyouNengetu
        End Get
        Set(ByVal value As String)
            _Kiso14TekiyouNengetu = value
            OnPropertyChanged("Kiso14TekiyouNengetu")
        End Set
    End Property

    Private Property _Kiso14Chiku As String
    Public Property Kiso14Chiku As String
        Get
            Return _Kiso14Chiku
        End Get
        Set(ByVal value As String)
            _Kiso14Chiku = value
            OnPropertyChanged("Kiso14Chiku")
        End Set
    End Property

    Private Property _Kiso15TankaSyuruiNo As Integer
    Public Property Kiso15TankaSyuruiNo As Integer
        Get
            Return _Kiso15TankaSyuruiNo
        End Get
        Set(ByVal value As Integer)
            _Kiso15TankaSyuruiNo = value
            OnPropertyChanged("Kiso15TankaSyuruiNo")
        End Set
    End Property
    ''' <summary>
    ''' A priority of 15 sends get基準_地区ルール to Kiso15Chiku and get基準_適用年月 to Kiso15TekiyouNengetu.
    ''' Both return the stored text, so an unassigned member comes back as Nothing rather than "".
    ''' </summary>
    Public Property Kiso15TankaKijyunTable As String

    Private Property _Kiso15TankaName As String
    Public Property Kiso15TankaName As String
        Get
            Return _Kiso15TankaName
        End Get
        Set(ByVal value As String)
            _Kiso15TankaName = value
            OnPropertyChanged("Kiso15TankaName")
        End Set
    End Property

    Private Property _Kiso15Saiyou As String
    Public Property Kiso15Saiyou As String
        Get
            Return _Kiso15Saiyou
        End Get
        Set(ByVal value As String)
            _Kiso15Saiyou = value
            OnPropertyChanged("Kiso15Saiyou")
        End Set
    End Property

    Private Property _Kiso15TekiyouNengetu As String
    Public Property Kiso15TekiyouNengetu As String
        Get
            Return _Kiso15TekiyouNengetu
        End Get
        Set(ByVal value As String)
            _Kiso15TekiyouNengetu = value
            OnPropertyChanged("Kiso15TekiyouNengetu")
        End Set
    End Property

    Private Property _Kiso15Chiku As String
    Public Property Kiso15Chiku As String
        Get
            Return _Kiso15Chiku
        End Get
        Set(ByVal value As String)
            _Kiso15Chiku = value
            OnPropertyChanged("Kiso15Chiku")
        End Set
    End Property

    Private Property _Kiso16TankaSyuruiNo As Integer
    Public Property Kiso16TankaSyuruiNo As Integer
        Get
            Return _Kiso16TankaSyuruiNo
        End Get
        Set(ByVal value As Integer)
            _Kiso16TankaSyuruiNo = value
            OnPropertyChanged("Kiso16TankaSyuruiNo")
        End Set
    End Property
    ''' <summary>
    ''' The six members of a slot are independent, and nothing here keeps them consistent. A slot
    ''' can have a 単価種類No and a name but no table name. Such a slot is still found by the 単価種類No
    ''' search and read at priority 16, yet it ends the list in get基礎単価設定.
    ''' </summary>
    Public Property Kiso16TankaKijyunTable As String

    Private Property _Kiso16TankaName As String
    Public Property Kiso16TankaName As String
        Get
            Return _Kiso16TankaName
        End Get
        Set(ByVal value As String)
            _Kiso16TankaName = value
            OnPropertyChanged("Kiso16TankaName")
        End Set
    End Property

    Private Property _Kiso16Saiyou As String
    Public Property Kiso16Saiyou As String
        Get
            Return _Kiso16Saiyou
        End Get
        Set(ByVal value As String)
            _Kiso16Saiyou = value
            OnPropertyChanged("Kiso16Saiyou")
        End Set
    End Property

    Private Property _Kiso16TekiyouNengetu As String
    Public Property Kiso16TekiyouNengetu As String
        Get
            Return _Kiso16TekiyouNengetu
        End Get
        Set(ByVal value As String)
            _Kiso16TekiyouNengetu = value
            OnPropertyChanged("Kiso16TekiyouNengetu")
        End Set
    End Property

    Private Property _Kiso16Chiku As String
    Public Property Kiso16Chiku As String
        Get
            Return _Kiso16Chiku
        End Get
        Set(ByVal value As String)
            _Kiso16Chiku = value
            OnPropertyChanged("Kiso16Chiku")
        End Set
    End Property

    Private Property _Kiso17TankaSyuruiNo As Integer
    Public Property Kiso17TankaSyuruiNo As Integer
        Get
            Return _Kiso17TankaSyuruiNo
        End Get
        Set(ByVal value As Integer)
            _Kiso17TankaSyuruiNo = value
            OnPropertyChanged("Kiso17TankaSyuruiNo")
        End Set
    End Property
    ''' <summary>
    ''' get基準_採用単価区分 reads the 採用 text of slot 17 only when the priority is 17. get基礎単価設定 copies it
    ''' into the Order 17 row untranslated, so a period rule stored here reaches list consumers in
    ''' its stored form.
    ''' </summary>
    Public Property Kiso17TankaKijyunTable As String

    Private Property _Kiso17TankaName As String
    Public Property Kiso17TankaName As String
        Get
            Return _Kiso17TankaName
        End Get
        Set(ByVal value As String)
            _Kiso17TankaName = value
            OnPropertyChanged("Kiso17TankaName")
        End Set
    End Property

    Private Property _Kiso17Saiyou As String
    Public Property Kiso17Saiyou As String
        Get
            Return _Kiso17Saiyou
        End Get
        Set(ByVal value As String)
            _Kiso17Saiyou = value
            OnPropertyChanged("Kiso17Saiyou")
        End Set
    End Property

    Private Property _Kiso17TekiyouNengetu As String
    Public Property Kiso17TekiyouNengetu As String
        Get
            Return _Kiso17TekiyouNengetu
        End Get
        Set(ByVal value As String)
            _Kiso17TekiyouNengetu = value
            OnPropertyChanged("Kiso17TekiyouNengetu")
        End Set
    End Property

    Private Property _Kiso17Chiku As String
    Public Property Kiso17Chiku As String
        Get
            Return _Kiso17Chiku
        End Get
        Set(ByVal value As String)
            _Kiso17Chiku = value
            OnPropertyChanged("Kiso17Chiku")
        End Set
    End Property

    Private Property _Kiso18TankaSyuruiNo As Integer
    Public Property Kiso18TankaSyuruiNo As Integer
        Get
            Return _Kiso18TankaSyuruiNo
        End Get
        Set(ByVal value As Integer)
            _Kiso18TankaSyuruiNo = value
            OnPropertyChanged("Kiso18TankaSyuruiNo")
        End Set
    End Property
    ''' <summary>
    ''' The search reaches slot 18 only when slots 1 to 17 all hold other numbers. A match sets all
    ''' four ByRef arguments from this one slot, so the 単価名, 採用, 適用年月 and 地区 handed back always
    ''' belong together.
    ''' </summary>
    Public Property Kiso18TankaKijyunTable As String

    Private Property _Kiso18TankaName As String
    Public Property Kiso18TankaName As String
        Get
            Return _Kiso18TankaName
        End Get
        Set(ByVal value As String)
            _Kiso18TankaName = value
            OnPropertyChanged("Kiso18TankaName")
        End Set
    End Property

    Private Property _Kiso18Saiyou As String
    Public Property Kiso18Saiyou As String
        Get
            Return _Kiso18Saiyou
        End Get
        Set(ByVal value As String)
            _Kiso18Saiyou = value
            OnPropertyChanged("Kiso18Saiyou")
        End Set
    End Property

    Private Property _Kiso18TekiyouNengetu As String
    Public Property Kiso18TekiyouNengetu As String
        Get
            Return _Kiso18TekiyouNengetu
        End Get
        Set(ByVal value As String)
            _Kiso18TekiyouNengetu = value
            OnPropertyChanged("Kiso18TekiyouNengetu")
        End Set
    End Property

    Private Property _Kiso18Chiku As String
    Public Property Kiso18Chiku As String
        Get
            Return _Kiso18Chiku
        End Get
        Set(ByVal value As String)
            _Kiso18Chiku = value
            OnPropertyChanged("Kiso18Chiku")
        End Set
    End Property

    Private Property _Kiso19TankaSyuruiNo As Integer
    Public Property Kiso19TankaSyuruiNo As Integer
        Get
            Return _Kiso19TankaSyuruiNo
        End Get
        Set(ByVal value As Integer)
            _Kiso19TankaSyuruiNo = value
            OnPropertyChanged("Kiso19TankaSyuruiNo")
        End Set
    End Property
    ''' <summary>
    ''' A priority of 19 makes get基準_単価名 return this name, while a priority of 21 gives "". A caller
    ''' cannot tell an out-of-range priority from a slot whose name is the empty string.
    ''' </summary>
    Public Property Kiso19TankaKijyunTable As String

    Private Property _Kiso19TankaName As String
    Public Property Kiso19TankaName As String
        Get
            Return _Kiso19TankaName
        End Get
        Set(ByVal value As String)
            _Kiso19TankaName = value
            OnPropertyChanged("Kiso19TankaName")
        End Set
    End Property

    Private Property _Kiso19Saiyou As String
    Public Property Kiso19Saiyou As String
        Get
            Return _Kiso19Saiyou
        End Get
        Set(ByVal value As String)
            _Kiso19Saiyou = value
            OnPropertyChanged("Kiso19Saiyou")
        End Set
    End Property

    Private Property _Kiso19TekiyouNengetu As String
    Public Property Kiso19TekiyouNengetu As String
        Get
            Return _Kiso19TekiyouNengetu
        End Get
        Set(ByVal value As String)
            _Kiso19TekiyouNengetu = value
            OnPropertyChanged("Kiso19TekiyouNengetu")
        End Set
    End Property

    Private Property _Kiso19Chiku As String
    Public Property Kiso19Chiku As String
        Get
            Return _Kiso19Chiku
        End Get
        Set(ByVal value As String)
            _Kiso19Chiku = value
            OnPropertyChanged("Kiso19Chiku")
        End Set
    End Property

    Private Property _Kiso20TankaSyuruiNo As Integer
    Public Property Kiso20TankaSyuruiNo As Integer
        Get
            Return _Kiso20TankaSyuruiNo
        End Get
        Set(ByVal value As Integer)
            _Kiso20TankaSyuruiNo = value
            OnPropertyChanged("Kiso20TankaSyuruiNo")
        End Set
    End Property
    ''' <summary>
    ''' The last Kiso slot. get基礎単価設定 reaches its final Return with twenty rows only when this name
    ''' is also filled. 20 is the highest priority that selects a slot, and 21 falls to Case Else.
    ''' </summary>
    Public Property Kiso20TankaKijyunTable As String

    Private Property _Kiso20TankaName As String
    Public Property Kiso20TankaName As String
        Get
            Return _Kiso20TankaName
        End Get
        Set(ByVal value As String)
            _Kiso20TankaName = value
            OnPropertyChanged("Kiso20TankaName")
        End Set
    End Property

    Private Property _Kiso20Saiyou As String
    Public Property Kiso20Saiyou As String
        Get
            Return _Kiso20Saiyou
        End Get
        Set(ByVal value As String)
            _Kiso20Saiyou = value
            OnPropertyChanged("Kiso20Saiyou")
        End Set
    End Property

    Private Property _Kiso20TekiyouNengetu As String
    Public Property Kiso20TekiyouNengetu As String
        Get
            Return _Kiso20TekiyouNengetu
        End Get
        Set(ByVal value As String)
            _Kiso20TekiyouNengetu = value
            OnPropertyChanged("Kiso20TekiyouNengetu")
        End Set
    End Property

    Private Property _Kiso20Chiku As String
    Public Property Kiso20Chiku As String
        Get
            Return _Kiso20Chiku
        End Get
        Set(ByVal value As String)
            _Kiso20Chiku = value
            OnPropertyChanged("Kiso20Chiku")
        End Set
    End Property
#End Region

#Region "損料単価設定"
    Private Property _Sonryou01TankaSyuruiNo As Integer
    ''' <summary>
    ''' The 単価種類No search compares only the Kiso numbers. A number stored in a Sonryou slot is
    ''' therefore never found there, and it is visible only through the Order 1 row of get損料単価設定.
    ''' </summary>
    Public Property Sonryou01TankaSyuruiNo As Integer
        Get
            Return _Sonryou01TankaSyuruiNo
        End Get
        Set(ByVal value As Integer)
            _Sonryou01TankaSyuruiNo = value
            OnPropertyChanged("Sonryou01TankaSyuruiNo")
        End Set
    End Property
    ''' <summary>
    ''' As with the Kiso slots, this table name decides whether the slot is listed by get損料単価設定.
    ''' Assigning it raises no notification.
    ''' </summary>
    Public Property Sonryou01TankaKijyunTable As String

    Private Property _Sonryou01TankaName As String
    Public Property Sonryou01TankaName As String
        Get
            Return _Sonryou01TankaName
        End Get
        Set(ByVal value As String)
            _Sonryou01TankaName = value
            OnPropertyChanged("Sonryou01TankaName")
        End Set
    End Property

    Private Property _Sonryou01Saiyou As String
    Public Property Sonryou01Saiyou As String
        Get
            Return _Sonryou01Saiyou
        End Get
        Set(ByVal value As String)
            _Sonryou01Saiyou = value
            OnPropertyChanged("Sonryou01Saiyou")
        End Set
    End Property

    Private Property _Sonryou01TekiyouNengetu As String
    Public Property Sonryou01TekiyouNengetu As String
        Get
            Return _Sonryou01TekiyouNengetu
        End Get
        Set(ByVal value As String)
            _Sonryou01TekiyouNengetu = value
            OnPropertyChanged("Sonryou01TekiyouNengetu")
        End Set
    End Property

    Private Property _Sonryou01Chiku As String
    Public Property Sonryou01Chiku As String
        Get
            Return _Sonryou01Chiku
        End Get
        Set(ByVal value As String)
            _Sonryou01Chiku = value
            OnPropertyChanged("Sonryou01Chiku")
        End Set
    End Property

    Private Property _Sonryou02TankaSyuruiNo As Integer
    Public Property Sonryou02TankaSyuruiNo As Integer
        Get
            Return _Sonryou02TankaSyuruiNo
        End Get
        Set(ByVal value As Integer)
            _Sonryou02TankaSyuruiNo = value
            OnPropertyChanged("Sonryou02TankaSyuruiNo")
        End Set
    End Property
    ''' <summary>
    ''' Listed as Order 2 only while Sonryou01TankaKijyunTable is also filled. The Sonryou list
    ''' numbers its rows from 1 as well. An Order 2 row from get損料単価設定 and an Order 2 row from
    ''' get基礎単価設定 refer to different slots.
    ''' </summary>
    Public Property Sonryou02TankaKijyunTable As String

    Private Property _Sonryou02TankaName As String
    Public Property Sonryou02TankaName As String
        Get
            Return _Sonryou02TankaName
        End Get
        Set(ByVal value As String)
            _Sonryou02TankaName = value
            OnPropertyChanged("Sonryou02TankaName")
        End Set
    End Property

    Private Property _Sonryou02Saiyou As String
    Public Property Sonryou02Saiyou As String
        Get
            Return _Sonryou02Saiyou
        End Get
        Set(ByVal value As String)
            _Sonryou02Saiyou = value
            OnPropertyChanged("Sonryou02Saiyou")
        End Set
    End Property

    Private Property _Sonryou02TekiyouNengetu As String
    Public Property Sonryou02TekiyouNengetu As String
        Get
            Return _Sonryou02TekiyouNengetu
        End Get
        Set(ByVal value As String)
            _Sonryou02TekiyouNengetu = value
            OnPropertyChanged("Sonryou02TekiyouNengetu")
        End Set
    End Property

    Private Property _Sonryou02Chiku As String
    Public Property Sonryou02Chiku As String
        Get
            Return _Sonryou02Chiku
        End Get
        Set(ByVal value As String)
            _Sonryou02Chiku = value
            OnPropertyChanged("Sonryou02Chiku")
        End Set
    End Property

    Private Property _Sonryou03TankaSyuruiNo As Integer
    Public Property Sonryou03TankaSyuruiNo As Integer
        Get
            Return _Sonryou03TankaSyuruiNo
        End Get
        Set(ByVal value As Integer)
            _Sonryou03TankaSyuruiNo = value
            OnPropertyChanged("Sonryou03TankaSyuruiNo")
        End Set
    End Property
    ''' <summary>
    ''' Example: names in Sonryou slots 1 to 3 and none in slot 4 give three rows. Slots 5 to 10 are
    ''' not read, even if they are filled.
    ''' </summary>
    Public Property Sonryou03TankaKijyunTable As String

    Private Property _Sonryou03TankaName As String
    Public Property Sonryou03TankaName As String
        Get
            Return _Sonryou03TankaName
        End Get
        Set(ByVal value As String)
            _Sonryou03TankaName = value
            OnPropertyChanged("Sonryou03TankaName")
        End Set
    End Property

    Private Property _Sonryou03Saiyou As String
    Public Property Sonryou03Saiyou As String
        Get
            Return _Sonryou03Saiyou
        End Get
        Set(ByVal value As String)
            _Sonryou03Saiyou = value
            OnPropertyChanged("Sonryou03Saiyou")
        End Set
    End Property

    Private Property _Sonryou03TekiyouNengetu As String
    Public Property Sonryou03TekiyouNengetu As String
        Get
            Return _Sonryou03TekiyouNengetu
        End Get
        Set(ByVal value As String)
            _Sonryou03TekiyouNengetu = value
            OnPropertyChanged("Sonryou03TekiyouNengetu")
        End Set
    End Property

    Private Property _Sonryou03Chiku As String
    Public Property Sonryou03Chiku As String
        Get
            Return _Sonryou03Chiku
        End Get
        Set(ByVal value As String)
            _Sonryou03Chiku = value
            OnPropertyChanged("Sonryou03Chiku")
        End Set
    End Property

    Private Property _Sonryou04TankaSyuruiNo As Integer
    Public Property Sonryou04TankaSyuruiNo As Integer
        Get
            Return _Sonryou04TankaSyuruiNo
        End Get
        Set(ByVal value As Integer)
            _Sonryou04TankaSyuruiNo = value
            OnPropertyChanged("Sonryou04TankaSyuruiNo")
        End Set
    End Property
    ''' <summary>
    ''' The Saiyou text of a Sonryou slot goes into its row as stored. No method here passes a
    ''' Sonryou 採用 value to ルールによる単価採用. A caller that needs a translated value has to pass it and a
    ''' month to that public method itself.
    ''' </summary>
    Public Property Sonryou04TankaKijyunTable As String

    Private Property _Sonryou04TankaName As String
    Public Property Sonryou04TankaName As String
        Get
            Return _Sonryou04TankaName
        End Get
        Set(ByVal value As String)
            _Sonryou04TankaName = value
            OnPropertyChanged("Sonryou04TankaName")
        End Set
    End Property

    Private Property _Sonryou04Saiyou As String
    Public Property Sonryou04Saiyou As String
        Get
            Return _Sonryou04Saiyou
        End Get
        Set(ByVal value As String)
            _Sonryou04Saiyou = value
            OnPropertyChanged("Sonryou04Saiyou")
        End Set
    End Property

    Private Property _Sonryou04TekiyouNengetu As String
    Public Property Sonryou04TekiyouNengetu As String
        Get
            Return _Sonryou04TekiyouNengetu
        End Get
        Set(ByVal value As String)
            _Sonryou04TekiyouNengetu = value
            OnPropertyChanged("Sonryou04TekiyouNengetu")
        End Set
    End Property

    Private Property _Sonryou04Chiku As String
    Public Property Sonryou04Chiku As String
        Get
            Return _Sonryou04Chiku
        End Get
        Set(ByVal value As String)
            _Sonryou04Chiku = value
            OnPropertyChanged("Sonryou04Chiku")
        End Set
    End Property

    Private Property _Sonryou05TankaSyuruiNo As Integer
    Public Property Sonryou05TankaSyuruiNo As Integer
        Get
            Return _Sonryou05TankaSyuruiNo
        End Get
        Set(ByVal value As Integer)
            _Sonryou05TankaSyuruiNo = value
            OnPropertyChanged("Sonryou05TankaSyuruiNo")
        End Set
    End Property
    ''' <summary>
    ''' Clearing only this table name drops slot 5 and every later Sonryou slot from the list, while
    ''' their other values stay in the record.
    ''' </summary>
    Public Property Sonryou05TankaKijyunTable As String

    Private Property _Sonryou05TankaName As String
    Public Property Sonryou05TankaName As String
        Get
            Return _Sonryou05TankaName
        End Get
        Set(ByVal value As String)
            _Sonryou05TankaName = value
            OnPropertyChanged("Sonryou05TankaName")
        End Set
    End Property

    Private Property _Sonryou05Saiyou As String
    Public Property Sonryou05Saiyou As String
        Get
            Return _Sonryou05Saiyou
        End Get
        Set(ByVal value As String)
            _Sonryou05Saiyou = value
            OnPropertyChanged("Sonryou05Saiyou")
        End Set
    End Property

    Private Property _Sonryou05TekiyouNengetu As String
    Public Property Sonryou05TekiyouNengetu As String
        Get
            Return _Sonryou05TekiyouNengetu
        End Get
        Set(ByVal value As String)
            _Sonryou05TekiyouNengetu = value
            OnPropertyChanged("Sonryou05TekiyouNengetu")
        End Set
    End Property

    Private Property _Sonryou05Chiku As String
    Public Property Sonryou05Chiku As String
        Get
            Return _Sonryou05Chiku
        End Get
        Set(ByVal value As String)
            _Sonryou05Chiku = value
            OnPropertyChanged("Sonryou05Chiku")
        End Set
    End Property

    Private Property _Sonryou06TankaSyuruiNo As Integer
    Public Property Sonryou06TankaSyuruiNo As Integer
        Get
            Return _Sonryou06TankaSyuruiNo
        End Get
        Set(ByVal value As Integer)
            _Sonryou06TankaSyuruiNo = value
            OnPropertyChanged("Sonryou06TankaSyuruiNo")
        End Set
    End Property
    Public Property Sonryou06TankaKijyunTable As String

    Private Property _Sonryou06TankaName As String
    Public Property Sonryou06TankaName As String
        Get
            Return _Sonryou06TankaName
        End Get
        Set(ByVal value As String)
            _Sonryou06TankaName = value
            OnPropertyChanged("Sonryou06TankaName")
        End Set
    End Property

    Private Property _Sonryou06Saiyou As String
    Public Property Sonryou06Saiyou As String
        Get
            Return _Sonryou06Saiyou
        End Get
        Set(ByVal value As String)
            _Sonryou06Saiyou = value
            OnPropertyChanged("Sonryou06Saiyou")
        End Set
    End Property

    Private Property _Sonryou06TekiyouNengetu As String
    Public Property Sonryou06TekiyouNengetu As String
        Get
            Return _Sonryou06TekiyouNengetu
        End Get
        Set(ByVal value As String)
            _Sonryou06TekiyouNengetu = value
            OnPropertyChanged("Sonryou06TekiyouNengetu")
        End Set
    End Property

    Private Property _Sonryou06Chiku As String
    Public Property Sonryou06Chiku As String
        Get
            Return _Sonryou06Chiku
        End Get
        Set(ByVal value As String)
            _Sonryou06Chiku = value
            OnPropertyChanged("Sonryou06Chiku")
        End Set
    End Property

    Private Property _Sonryou07TankaSyuruiNo As Integer
    Public Property Sonryou07TankaSyuruiNo As Integer
        Get
            Return _Sonryou07TankaSyuruiNo
        End Get
        Set(ByVal value As Integer)
            _Sonryou07TankaSyuruiNo = value
            OnPropertyChanged("Sonryou07TankaSyuruiNo")
        End Set
    End Property
    Public Property Sonryou07TankaKijyunTable As String

    Private Property _Sonryou07TankaName As String
    Public Property Sonryou07TankaName As String
        Get
            Return _Sonryou07TankaName
        End Get
        Set(ByVal value As String)
            _Sonryou07TankaName = value
            OnPropertyChanged("Sonryou07TankaName")
        End Set
    End Property

    Private Property _Sonryou07Saiyou As String
    Public Property Sonryou07Saiyou As String
        Get
            Return _Sonryou07Saiyou
        End Get
        Set(ByVal value As String)
            _Sonryou07Saiyou = value
            OnPropertyChanged("Sonryou07Saiyou")
        End Set
    End Property

    Private Property _Sonryou07TekiyouNengetu As String
    Public Property Sonryou07TekiyouNengetu As String
        Get
            Return _Sonryou07TekiyouNengetu
        End Get
        Set(ByVal value As String)
            _Sonryou07TekiyouNengetu = value
            OnPropertyChanged("Sonryou07TekiyouNengetu")
        End Set
    End Property

    Private Property _Sonryou07Chiku As String
    Public Property Sonryou07Chiku As String
        Get
            Return _Sonryou07Chiku
        End Get
        Set(ByVal value As String)
            _Sonryou07Chiku = value
            OnPropertyChanged("Sonryou07Chiku")
        End Set
    End Property

    Private Property _Sonryou08TankaSyuruiNo As Integer
    Public Property Sonryou08TankaSyuruiNo As Integer
        Get
            Return _Sonryou08TankaSyuruiNo
        End Get
        Set(ByVal value As Integer)
            _Sonryou08TankaSyuruiNo = value
            OnPropertyChanged("Sonryou08TankaSyuruiNo")
        End Set
    End Property
    Public Property Sonryou08TankaKijyunTable As String

    Private Property _Sonryou08TankaName As String
    Public Property Sonryou08TankaName As String
        Get
            Return _Sonryou08TankaName
        End Get
        Set(ByVal value As String)
            _Sonryou08TankaName = value
            OnPropertyChanged("Sonryou08TankaName")
        End Set
    End Property

    Private Property _Sonryou08Saiyou As String
    Public Property Sonryou08Saiyou As String
        Get
            Return _Sonryou08Saiyou
        End Get
        Set(ByVal value As String)
            _Sonryou08Saiyou = value
            OnPropertyChanged("Sonryou08Saiyou")
        End Set
    End Property

    Private Property _Sonryou08TekiyouNengetu As String
    Public Property Sonryou08TekiyouNengetu As String
        Get
            Return _Sonryou08TekiyouNengetu
        End Get
        Set(ByVal value As String)
            _Sonryou08TekiyouNengetu = value
            OnPropertyChanged("Sonryou08TekiyouNengetu")
        End Set
    End Property

    Private Property _Sonryou08Chiku As String
    Public Property Sonryou08Chiku As String
        Get
            Return _Sonryou08Chiku
        End Get
        Set(ByVal value As String)
            _Sonryou08Chiku = value
            OnPropertyChanged("Sonryou08Chiku")
        End Set
    End Property

    Private Property _Sonryou09TankaSyuruiNo As Integer
    Public Property Sonryou09TankaSyuruiNo As Integer
        Get
            Return _Sonryou09TankaSyuruiNo
        End Get
        Set(ByVal value As Integer)
            _Sonryou09TankaSyuruiNo = value
            OnPropertyChanged("Sonryou09TankaSyuruiNo")
        End Set
    End Property
    Public Property Sonryou09TankaKijyunTable As String

    Private Property _Sonryou09TankaName As String
    Public Property Sonryou09TankaName As String
        Get
            Return _Sonryou09TankaName
        End Get
        Set(ByVal value As String)
            _Sonryou09TankaName = value
            OnPropertyChanged("Sonryou09TankaName")
        End Set
    End Property

    Private Property _Sonryou09Saiyou As String
    Public Property Sonryou09Saiyou As String
        Get
            Return _Sonryou09Saiyou
        End Get
        Set(ByVal value As String)
            _Sonryou09Saiyou = value
            OnPropertyChanged("Sonryou09Saiyou")
        End Set
    End Property

    Private Property _Sonryou09TekiyouNengetu As String
    Public Property Sonryou09TekiyouNengetu As String
        Get
            Return _Sonryou09TekiyouNengetu
        End Get
        Set(ByVal value As String)
            _Sonryou09TekiyouNengetu = value
            OnPropertyChanged("Sonryou09TekiyouNengetu")
        End Set
    End Property

    Private Property _Sonryou09Chiku As String
    Public Property Sonryou09Chiku As String
        Get
            Return _Sonryou09Chiku
        End Get
        Set(ByVal value As String)
            _Sonryou09Chiku = value
            OnPropertyChanged("Sonryou09Chiku")
        End Set
    End Property

    Private Property _Sonryou10TankaSyuruiNo As Integer
    Public Property Sonryou10TankaSyuruiNo As Integer
        Get
            Return _Sonryou10TankaSyuruiNo
        End Get
        Set(ByVal value As Integer)
            _Sonryou10TankaSyuruiNo = value
            OnPropertyChanged("Sonryou10TankaSyuruiNo")
        End Set
    End Property
    ''' <summary>
    ''' The last Sonryou slot. The list reaches ten rows only when all ten table names are filled,
    ''' against twenty possible Kiso rows.
    ''' </summary>
    Public Property Sonryou10TankaKijyunTable As String

    Private Property _Sonryou10TankaName As String
    Public Property Sonryou10TankaName As String
        Get
            Return _Sonryou10TankaName
        End Get
        Set(ByVal value As String)
            _Sonryou10TankaName = value
            OnPropertyChanged("Sonryou10TankaName")
        End Set
    End Property

    Private Property _Sonryou10Saiyou As String
    Public Property Sonryou10Saiyou As String
        Get
            Return _Sonryou10Saiyou
        End Get
        Set(ByVal value As String)
            _Sonryou10Saiyou = value
            OnPropertyChanged("Sonryou10Saiyou")
        End Set
    End Property

    Private Property _Sonryou10TekiyouNengetu As String
    Public Property Sonryou10TekiyouNengetu As String
        Get
            Return _Sonryou10TekiyouNengetu
        End Get
        Set(ByVal value As String)
            _Sonryou10TekiyouNengetu = value
            OnPropertyChanged("Sonryou10TekiyouNengetu")
        End Set
    End Property

    Private Property _Sonryou10Chiku As String
    Public Property Sonryou10Chiku As String
        Get
            Return _Sonryou10Chiku
        End Get
        Set(ByVal value As String)
            _Sonryou10Chiku = value
            OnPropertyChanged("Sonryou10Chiku")
        End Set
    End Property
#End Region

#Region "計算設定"
    ''' <summary>
    ''' A plain field rather than a private auto-property. It behaves the same, and the public
    ''' property still raises OnPropertyChanged.
    ''' </summary>
    Private _KeisanSetteiID As String
    Public Property KeisanSetteiID As String
        Get
            Return _KeisanSetteiID
        End Get
        Set(ByVal value As String)
            _KeisanSetteiID = value
            OnPropertyChanged("KeisanSetteiID")
        End Set
    End Property
    ''' <summary>
    ''' Together with KeisanSetteiID and KeisanSetteiRule, this is what get計算設定 packs.
    ''' KeisanSetteiName is not part of it.
    ''' </summary>
    Public Property KeisanSetteiHyoujyunUser As String

    Public Property KeisanSetteiName As String

    Private Property _KeisanSetteiRule As String
    Public Property KeisanSetteiRule As String
        Get
            Return _KeisanSetteiRule
        End Get
        Set(ByVal value As String)
            _KeisanSetteiRule = value
            OnPropertyChanged("KeisanSetteiRule")
        End Set
    End Property
#End Region

#Region "経費区分"
    ''' <summary>
    ''' These hierarchy values and KeihiKubunHyoujyunUser are plain auto-properties copied by
    ''' get経費区分. Changing them raises no notification.
    ''' </summary>
    Public Property KeihiKubunKaisouHyoujyunUser As String
    Public Property KeihiKubunKaisouID As String
    Public Property KeihiKubunHyoujyunUser As String

    Private Property _KeihiKubunID As String
    ''' <summary>
    ''' Only the ID and the rule of the 経費区分 group raise notifications. get経費区分 reads them together
    ''' with the silent hierarchy values at call time, so the packed row holds current values even
    ''' when no notification was raised.
    ''' </summary>
    Public Property KeihiKubunID As String
        Get
            Return _KeihiKubunID
        End Get
        Set(ByVal value As String)
            _KeihiKubunID = value
            OnPropertyChanged("KeihiKubunID")
        End Set
    End Property

    Public Property KeihiKubunKubun As String
    Public Property KeihiKubunType As String
    Public Property KeihiKubunName As String

    Private Property _KeihiKubunRule As String
    Public Property KeihiKubunRule As String
        Get
            Return _KeihiKubunRule
        End Get
        Set(ByVal value As String)
            _KeihiKubunRule = value
            OnPropertyChanged("KeihiKubunRule")
        End Set
    End Property

    Private Property _経費区分_絞込キーワード_ルール As String
    ''' <summary>
    ''' Notifies like the ID and the rule, but get経費区分 does not copy it. The Row_KeihikubunMaster
    ''' built from this record carries no keyword rule from here.
    ''' </summary>
    Public Property 経費区分_絞込キーワード_ルール As String
        Get
            Return _経費区分_絞込キーワード_ルール
        End Get
        Set(ByVal value As String)
            _経費区分_絞込キーワード_ルール = value
            OnPropertyChanged("経費区分_絞込キーワード_ルール")
        End Set
    End Property

    ''' <summary>
    ''' Not read or written by get経費区分, which builds its result from the flat KeihiKubun properties.
    ''' </summary>
    Public Property keihikubunMaster As Row_KeihikubunMaster

#End Region

#Region "帳票パターン"
    ''' <summary>
    ''' get帳票パターン copies this single user into both the hierarchy and the pattern fields of its
    ''' result.
    ''' </summary>
    Public Property 帳票パターン_標準ユーザー As String

    Private Property _帳票パターン_ID As String
    Public Property 帳票パターン_ID As String
        Get
            Return _帳票パターン_ID
        End Get
        Set(ByVal value As String)
            _帳票パターン_ID = value
            OnPropertyChanged("帳票パターン_ID")
        End Set
    End Property

    Public Property 帳票パターン_名称 As String

    Private Property _帳票パターン_ルール As String
    Public Property 帳票パターン_ルール As String
        Get
            Return _帳票パターン_ルール
        End Get
        Set(value As String)
            _帳票パターン_ルール = value
            OnPropertyChanged("帳票パターン_ルール")
        End Set
    End Property

#End Region

#Region "PDF読込定義"
    ''' <summary>
    ''' None of the pack methods reads the PDF読込定義 group. There is no get method that copies these
    ''' four values into another row type, as there is for the report pattern group.
    ''' </summary>
    Public Property PDF読込定義_標準ユーザー As String
    ''' <summary>
    ''' A plain field backs the public property. The standard user and the name next to it are
    ''' auto-properties without notification, so only changes to the ID or the rule refresh bound
    ''' views.
    ''' </summary>
    Private _PDF読込定義_ID As String
    Public Property PDF読込定義_ID As String
        Get
            Return _PDF読込定義_ID
        End Get
        Set(value As String)
            _PDF読込定義_ID = value
            OnPropertyChanged("PDF読込定義_ID")
        End Set
    End Property
    Public Property PDF読込定義_名称 As String
    Private _PDF読込定義_ルール As String
    Public Property PDF読込定義_ルール As String
        Get
            Return _PDF読込定義_ルール
        End Get
        Set(value As String)
            _PDF読込定義_ルール = value
            OnPropertyChanged("PDF読込定義_ルール")
        End Set
    End Property
#End Region


    Private _表示設定 As String
    ''' <summary>
    ''' Starts as "", so the getter returns "" rather than Nothing before any assignment. 表示設定 has
    ''' no initializer and returns Nothing until it is set.
    ''' </summary>
    Private _表示設定_ルール As String = ""
    Public Property 表示設定 As String
        Get
            Return _表示設定
        End Get
        Set(value As String)
            _表示設定 = value
            OnPropertyChanged("表示設定")
        End Set
    End Property

    Public Property 表示設定_ルール As String
        Get
            Return _表示設定_ルール
        End Get
        Set(value As String)
            _表示設定_ルール = value
            OnPropertyChanged("表示設定_ルール")
        End Set
    End Property

    ''' <summary>
    ''' Starts as "", so reading the flag before any assignment gives "" rather than Nothing.
    ''' </summary>
    Private _表示するフラグ As String = ""
    ''' <summary>
    ''' The flag is stored as text rather than Boolean. Nothing in this class compares it with a
    ''' particular value, so no spelling is checked or normalized here.
    ''' </summary>
    Public Property 表示するフラグ As String
        Get
            Return _表示するフラグ
        End Get
        Set(value As String)
            _表示するフラグ = value
            OnPropertyChanged("表示するフラグ")
        End Set
    End Property

    ''' <summary>
    ''' The two 事業区分 values are separate fields with separate notifications. No method in this class
    ''' reads either of them.
    ''' </summary>
    Private _事業区分_L023 As String
    Public Property 事業区分_L023 As String
        Get
            Return _事業区分_L023
        End Get
        Set(value As String)
            _事業区分_L023 = value
            OnPropertyChanged("事業区分_L023")
        End Set
    End Property
    Private _事業区分_L024 As String
    Public Property 事業区分_L024 As String
        Get
            Return _事業区分_L024
        End Get
        Set(value As String)
            _事業区分_L024 = value
            OnPropertyChanged("事業区分_L024")
        End Set
    End Property

    Private _パラメータセンタ設定 As String
    Public Property パラメータセンタ設定 As String
        Get
            Return _パラメータセンタ設定
        End Get
        Set(value As String)
            _パラメータセンタ設定 = value
            OnPropertyChanged("パラメータセンタ設定")
        End Set
    End Property



    ''' <summary>
    ''' The CodeFormat group is made of plain auto-properties with no notification. None of the
    ''' methods below packs them.
    ''' </summary>
    Public Property CodeFormatKaisouID As String

    Public Property CodeFormatKaisouHyoujyunUser As String

    Public Property CodeFormatID As String

    Public Property CodeFormatHyoujyunUser As String

    Public Property CodeFormatRule As String

    ''' <summary>
    ''' Comments_KeisanSettei goes into get計算設定.
    ''' </summary>
    Public Property Comments_KeisanSettei As String

    ''' <summary>
    ''' get基礎単価設定 and get損料単価設定 do not copy this text into the Comments of any row, and no other
    ''' method here reads it.
    ''' </summary>
    Public Property Comments_TankaSyousaiSettei As String

    ''' <summary>
    ''' No method in this class reads this comment, and the 歩掛 values are not packed either.
    ''' </summary>
    Public Property Comments_BugakariNengetu As String

    ''' <summary>
    ''' Copied into the Comments of the row that get経費区分 builds.
    ''' </summary>
    Public Property Comments_KeihiKubun As String

    ''' <summary>
    ''' Comments_CyouhyouPattern goes into get帳票パターン.
    ''' </summary>
    Public Property Comments_CyouhyouPattern As String


    ''' <summary>
    ''' Returns the 単価種類No of the Kiso slot chosen by 基準優先順, converted to text.
    ''' </summary>
    Public Function get基準_単価種類No() As String

        ' The return type is String while the slot values are Integer, so the number is converted
        ' to its decimal text. Example: priority 3 with Kiso03TankaSyuruiNo = 7 returns "7". A
        ' slot never given a number returns "0", while a priority outside 1 to 20 returns "".
        ' Callers must handle both cases.
        Select Case 基準優先順
            ' The Select reads 基準優先順 once. The getter's write-back of 1 therefore happens at most
            ' once per call, before any arm is chosen.
            Case 0, 1
                ' The Integer is converted implicitly when returned. Example: priority 1 with
                ' Kiso01TankaSyuruiNo = 42 gives "42". A caller that needs the number back must
                ' parse it and allow for "" as well.
                Return Kiso01TankaSyuruiNo
            Case 2
                Return Kiso02TankaSyuruiNo
            Case 3
                Return Kiso03TankaSyuruiNo
            Case 4
                Return Kiso04TankaSyuruiNo
            Case 5
                Return Kiso05TankaSyuruiNo
            Case 6
                Return Kiso06TankaSyuruiNo
            Case 7
                Return Kiso07TankaSyuruiNo
            Case 8
                Return Kiso08TankaSyuruiNo
            Case 9
                Return Kiso09TankaSyuruiNo
            Case 10
                Return Kiso10TankaSyuruiNo
            Case 11
                Return Kiso11TankaSyuruiNo
            Case 12
                Return Kiso12TankaSyuruiNo
            Case 13
                Return Kiso13TankaSyuruiNo
            Case 14
                Return Kiso14TankaSyuruiNo
            Case 15
                Return Kiso15TankaSyuruiNo
            Case 16
                Return Kiso16TankaSyuruiNo
            Case 17
                Return Kiso17TankaSyuruiNo
            Case 18
                Return Kiso18TankaSyuruiNo
            Case 19
                Return Kiso19TankaSyuruiNo
            Case 20
                Return Kiso20TankaSyuruiNo
            Case Else
                ' Reached only for priorities below 0 or above 20, because the property getter
                ' turns 0 into 1.
                Return ""
        End Select
    End Function


    ''' <summary>
    ''' マスターから取得した単価区分を進捗で指定された「採用」の形式に変換して返します。
    ''' </summary>
    Public Function get基準_採用単価区分(単価適用月 As Integer) As String

        ' Both the initial value and Case Else give "", so an out-of-range priority reaches the
        ' translation with an empty setting.
        Dim 採用 As String = ""
        ' The 採用 text of the selected slot is read first and only then translated for the month. A
        ' priority outside 1 to 20 passes "" into the translation, and Case Else returns it
        ' unchanged.
        Select Case 基準優先順
            ' Only the Saiyou member of the chosen slot is read here. The month comes from the
            ' caller, not from that slot's TekiyouNengetu, so the slot's stored month has no
            ' effect unless the caller converts it and passes it in.
            Case 0, 1
                採用 = Kiso01Saiyou
            Case 2
                採用 = Kiso02Saiyou
            Case 3
                採用 = Kiso03Saiyou
            Case 4
                採用 = Kiso04Saiyou
            Case 5
                採用 = Kiso05Saiyou
            Case 6
                採用 = Kiso06Saiyou
            Case 7
                採用 = Kiso07Saiyou
            Case 8
                採用 = Kiso08Saiyou
            Case 9
                採用 = Kiso09Saiyou
            Case 10
                採用 = Kiso10Saiyou
            Case 11
                採用 = Kiso11Saiyou
            Case 12
                採用 = Kiso12Saiyou
            Case 13
                採用 = Kiso13Saiyou
            Case 14
                採用 = Kiso14Saiyou
            Case 15
                採用 = Kiso15Saiyou
            Case 16
                採用 = Kiso16Saiyou
            Case 17
                採用 = Kiso17Saiyou
            Case 18
                採用 = Kiso18Saiyou
            Case 19
                採用 = Kiso19Saiyou
            Case 20
                採用 = Kiso20Saiyou
            Case Else
                採用 = ""
        End Select
        ' 単価適用月 is passed through unchanged, so the caller must already supply a yyyyMM integer,
        ' or 0 when no month is known.
        Return ルールによる単価採用(採用, 単価適用月)
    End Function

    ''' <summary>
    ''' データベースに登録されている「採用」の値からルールに従って適切な採用を返します。
    ''' </summary>
    Public Function ルールによる単価採用(採用 As String, 単価適用月 As Integer) As String

        ' Every rule below is a period split. Months up to a yyyyMM cutoff get one price type,
        ' later months get another, and month 0 gets a rule-specific value that is often "".
        ' Settings that match no rule pass through unchanged.
        Dim 結果 As String = ""
        ' Each stored 採用 text is matched exactly as written, so every Case string must equal the
        ' saved setting character for character. That includes the mix of "4月" and "07月" and the
        ' full-width brackets and commas. A setting that differs in any character falls to Case
        ' Else and is returned untranslated.
        Select Case 採用
            ' The method is public and takes the 採用 text and the month as arguments. It can
            ' translate any value, a Sonryou Saiyou included, not only the one get基準_採用単価区分
            ' selects.
            Case "平成26年度4月1日以前[安値]、以降[平均]"
                ' 単価適用月 is compared as a yyyyMM integer. Case 0 has to stay ahead of the <= test,
                ' because 0 also satisfies <= 201403 and would otherwise count as a real early
                ' month. In this rule both paths give 安値, but in the rules where Case 0 yields ""
                ' the order of the Cases decides the result. Example: 201403 gives 安値 and 201404
                ' gives 平均.
                Select Case 単価適用月
                    Case 0
                        結果 = "安値"
                    ' Only yyyyMM values split correctly. A bare year such as 2015, or any
                    ' negative number, is <= 201403 and reads as the early period. A yyyyMMdd
                    ' value such as 20140401 is above every cutoff and reads as the later period.
                    ' The same holds for every month test in this method.
                    Case <= 201403
                        結果 = "安値"
                    ' Example for this rule: 201404 and 202001 both land here and give 平均. Every
                    ' month after the cutoff gives the same value, and there is no upper bound.
                    Case Else
                        結果 = "平均"
                End Select
            ' Same 安値/平均 pair as the rule above, with a later cutoff. The two rules agree for
            ' months up to 201403 and from 201410 on. They differ only for 201404 to 201409, where
            ' the rule above gives 平均 and this one gives 安値.
            Case "平成26年度10月1日以前[安値]、以降[平均]"
                ' The cutoff is 201409. 201409 and earlier give 安値, and 201410 onward gives 平均.
                ' Month 0 also gives 安値, because Case 0 is tested first.
                Select Case 単価適用月
                    Case 0
                        結果 = "安値"
                    Case <= 201409
                        結果 = "安値"
                    Case Else
                        結果 = "平均"
                End Select
            ' Compared with the 10月 rule above, months 201410 to 201506 differ. The earlier rule
            ' already gives 平均 there, while this one still gives 安値.
            Case "平成27年度07月1日以前[安値]、以降[平均]"
                ' The cutoff is 201506. 201506 gives 安値 and 201507 gives 平均. Month 0 gives 安値.
                Select Case 単価適用月
                    Case 0
                        結果 = "安値"
                    Case <= 201506
                        結果 = "安値"
                    Case Else
                        結果 = "平均"
                End Select
            ' This text spells the month as 4月, while the 建築 rule below with the same cutoff
            ' spells it 04月. Each is matched only in its own spelling. A stored value using the
            ' other form falls to Case Else and comes back untranslated.
            Case "平成28年度4月1日以前[安値]、以降[平均]"
                ' The cutoff is 201603. 201603 gives 安値 and 201604 gives 平均. Month 0 gives 安値.
                Select Case 単価適用月
                    Case 0
                        結果 = "安値"
                    Case <= 201603
                        結果 = "安値"
                    Case Else
                        結果 = "平均"
                End Select
            Case "平成28年度04月1日以前[建築安値]、以降[建築平均]"
                ' Same cutoff as the rule above, but it returns the 建築 variants. Month 0 gives
                ' 建築安値.
                Select Case 単価適用月
                    Case 0
                        結果 = "建築安値"
                    Case <= 201603
                        結果 = "建築安値"
                    Case Else
                        結果 = "建築平均"
                End Select

            ' The cutoff is the same as in the first 安値/平均 rule. For any month other than 0, the
            ' two rules differ only by the 市場単価 prefix on the result.
            Case "平成26年度4月1日以前[市場単価安値]、以降[市場単価平均]"
                ' Unlike the plain 安値/平均 rules, month 0 here yields "" rather than the early
                ' value. A caller without a month gets no price type for this rule. The cutoff is
                ' 201403: 201403 gives 市場単価安値 and 201404 gives 市場単価平均.
                Select Case 単価適用月
                    Case 0
                        結果 = ""
                    Case <= 201403
                        結果 = "市場単価安値"
                    Case Else
                        結果 = "市場単価平均"
                End Select
            ' Months 201404 to 201409 separate this rule from the one above. Here they give
            ' 市場単価安値, and there they give 市場単価平均.
            Case "平成26年度10月1日以前[市場単価安値]、以降[市場単価平均]"
                ' The cutoff is 201409. Month 0 gives "", 201409 gives 市場単価安値 and 201410 gives
                ' 市場単価平均.
                Select Case 単価適用月
                    Case 0
                        結果 = ""
                    Case <= 201409
                        結果 = "市場単価安値"
                    Case Else
                        結果 = "市場単価平均"
                End Select
            Case "平成27年度07月1日以前[市場単価安値]、以降[市場単価平均]"
                ' The cutoff is 201506. Month 0 gives "", 201506 gives 市場単価安値 and 201507 gives
                ' 市場単価平均.
                Select Case 単価適用月
                    Case 0
                        結果 = ""
                    Case <= 201506
                        結果 = "市場単価安値"
                    Case Else
                        結果 = "市場単価平均"
                End Select
            Case "平成28年度4月1日以前[市場単価建築安値]、以降[市場単価建築平均]"
                ' Among the 市場単価 rules this one alone maps month 0 to its early value, 市場単価建築安値,
                ' instead of "". The cutoff is 201603: 201603 gives the 安値 form and 201604 gives
                ' the 平均 form.
                Select Case 単価適用月
                    Case 0
                        結果 = "市場単価建築安値"
                    Case <= 201603
                        結果 = "市場単価建築安値"
                    Case Else
                        結果 = "市場単価建築平均"
                End Select
            ' This two-period rule and the three-period rule below agree on every month up to
            ' 201512. From 201601 on, this one keeps returning 協会平均価格 while the next returns
            ' 協会最低価格 again.
            Case "平成27年度07月1日以前[協会最低価格]、以降[協会平均価格]"
                ' The cutoff is 201506. Month 0 gives "", 201506 gives 協会最低価格 and 201507 gives
                ' 協会平均価格. The rule below adds a third period on top of this one.
                Select Case 単価適用月
                    Case 0
                        結果 = ""
                    Case <= 201506
                        結果 = "協会最低価格"
                    Case Else
                        結果 = "協会平均価格"
                End Select
            ' The comparisons are plain integer ones. A number such as 201513, which is not a real
            ' month, still lies between 201512 and 201601. It fails both tests and returns 協会平均価格.
            Case "平成27年度07月1日以前[協会最低価格]、以降[協会平均価格]、平成28年度1月以降[協会最低価格]"
                ' This rule has three periods, and the order of the Cases matters. Case 0 runs
                ' first because 0 would also satisfy <= 201506. The <= 201506 test runs before >=
                ' 201601, and every month from 201507 through 201512 falls through to Case Else.
                ' Examples: 201506 gives 協会最低価格, 201510 gives 協会平均価格, 201601 gives 協会最低価格 again,
                ' and 0 gives "".
                Select Case 単価適用月
                    Case 0
                        結果 = ""
                    Case <= 201506
                        結果 = "協会最低価格"
                    Case >= 201601
                        結果 = "協会最低価格"
                    Case Else
                        結果 = "協会平均価格"
                End Select
            Case "平成27年度07月1日以前[下水安値]、以降[下水平均]"
                ' The cutoff is 201506. Month 0 gives "", 201506 gives 下水安値 and 201507 gives 下水平均.
                Select Case 単価適用月
                    Case 0
                        結果 = ""
                    Case <= 201506
                        結果 = "下水安値"
                    Case Else
                        結果 = "下水平均"
                End Select
            ' The 令和05年度 rules share the cutoff 202304, and all of them map month 0 to "". They
            ' differ only in the pair of results. Example: 202305 gives the 平均 member of whichever
            ' pair the stored text names.
            Case "令和05年度5月1日以前[安値]、以降[平均]"
                ' The cutoff is 202304. 202304 and earlier give 安値, and 202305 onward gives 平均.
                ' Unlike the older 安値/平均 rules, month 0 gives "".
                Select Case 単価適用月
                    Case 0
                        結果 = ""
                    Case <= 202304
                        結果 = "安値"
                    Case Else
                        結果 = "平均"
                End Select
            Case "令和05年度5月1日以前[市場単価安値]、以降[市場単価平均]"
                ' The cutoff is 202304. Month 0 gives "", 202304 gives 市場単価安値 and 202305 gives
                ' 市場単価平均.
                Select Case 単価適用月
                    Case 0
                        結果 = ""
                    Case <= 202304
                        結果 = "市場単価安値"
                    Case Else
                        結果 = "市場単価平均"
                End Select
            Case "令和05年度5月1日以前[協会最低価格]、以降[協会平均価格]"
                ' The cutoff is 202304. Month 0 gives "", 202304 gives 協会最低価格 and 202305 gives
                ' 協会平均価格.
                Select Case 単価適用月
                    Case 0
                        結果 = ""
                    Case <= 202304
                        結果 = "協会最低価格"
                    Case Else
                        結果 = "協会平均価格"
                End Select
            ' Against the older 下水 rule, months 201507 to 202304 differ. The older rule gives 下水平均
            ' there, and this one gives 下水安値.
            Case "令和05年度5月1日以前[下水安値]、以降[下水平均]"
                ' The cutoff is 202304. Month 0 gives "", 202304 gives 下水安値 and 202305 gives 下水平均.
                Select Case 単価適用月
                    Case 0
                        結果 = ""
                    Case <= 202304
                        結果 = "下水安値"
                    Case Else
                        結果 = "下水平均"
                End Select
            Case "令和05年度5月1日以前[市場単価建築安値]、以降[市場単価建築平均]"
                ' The cutoff is 202304. Month 0 gives "" here, unlike the older building rule,
                ' which returns its early value for 0.
                Select Case 単価適用月
                    Case 0
                        結果 = ""
                    Case <= 202304
                        結果 = "市場単価建築安値"
                    Case Else
                        結果 = "市場単価建築平均"
                End Select

            ' Month 0 keeps the stored text here rather than giving "", so these three rules never
            ' return an empty string. A result without the prefix appears only for months up to
            ' 201403.
            Case "広島市土木"
                ' The three rules that follow work the other way round. Months up to 201403 map to
                ' a generic name without the city prefix. Month 0, and every later month, keep the
                ' stored text. Example: 201403 gives 土木, and 201404 or 0 gives the stored name.
                Select Case 単価適用月
                    Case 0
                        結果 = "広島市土木"
                    Case <= 201403
                        結果 = "土木"
                    Case Else
                        結果 = "広島市土木"
                End Select
            Case "広島市平均"
                ' Same shape as the rule above. 201403 or earlier gives 平均, and 0 or any later
                ' month returns the stored name unchanged.
                Select Case 単価適用月
                    Case 0
                        結果 = "広島市平均"
                    Case <= 201403
                        結果 = "平均"
                    Case Else
                        結果 = "広島市平均"
                End Select
            Case "広島市安値"
                ' Same shape again. 201403 or earlier gives 安値, and 0 or any later month returns
                ' the stored name unchanged.
                Select Case 単価適用月
                    Case 0
                        結果 = "広島市安値"
                    Case <= 201403
                        結果 = "安値"
                    Case Else
                        結果 = "広島市安値"
                End Select
            ' A setting with no date rule comes back exactly as stored, including Nothing, so a
            ' plain price type with no period split flows through unchanged. This branch returns
            ' directly, while every matched rule returns the 結果 assigned in its inner Select.
            Case Else
                Return 採用
        End Select
        ' Every inner Select ends in Case Else, so each matched rule assigns 結果 on every path. The
        ' initial "" is returned only where an arm sets "" itself, as for month 0 in most rules.
        Return 結果
    End Function

    ''' <summary>
    ''' レコードのデータを適用するために利用する月を返す
    ''' </summary>
    Public Function get基準_適用年月() As String
        ' Returns the stored month text without parsing or validating it. A priority outside 1 to
        ' 20 gives "". A slot never assigned returns whatever its backing member holds, which is
        ' Nothing for a String until the slot is set.
        Select Case 基準優先順
            ' This method does not call ルールによる単価採用, and get基準_採用単価区分 does not read this value.
            ' Turning this text into the Integer month the rules take is left to the caller.
            Case 0, 1
                Return Kiso01TekiyouNengetu
            Case 2
                Return Kiso02TekiyouNengetu
            Case 3
                Return Kiso03TekiyouNengetu
            Case 4
                Return Kiso04TekiyouNengetu
            Case 5
                Return Kiso05TekiyouNengetu
            Case 6
                Return Kiso06TekiyouNengetu
            Case 7
                Return Kiso07TekiyouNengetu
            Case 8
                Return Kiso08TekiyouNengetu
            Case 9
                Return Kiso09TekiyouNengetu
            Case 10
                Return Kiso10TekiyouNengetu
            Case 11
                Return Kiso11TekiyouNengetu
            Case 12
                Return Kiso12TekiyouNengetu
            Case 13
                Return Kiso13TekiyouNengetu
            Case 14
                Return Kiso14TekiyouNengetu
            Case 15
                Return Kiso15TekiyouNengetu
            Case 16
                Return Kiso16TekiyouNengetu
            Case 17
                Return Kiso17TekiyouNengetu
            Case 18
                Return Kiso18TekiyouNengetu
            Case 19
                Return Kiso19TekiyouNengetu
            Case 20
                Return Kiso20TekiyouNengetu
            Case Else
                Return ""
        End Select
    End Function

    ''' <summary>
    ''' レコードで採用する地区コードを返す
    ''' </summary>
    Public Function get基準_地区コード() As List(Of String)
        ' Nothing, an empty string or whitespace only yields an empty list, never a list holding
        ' one blank entry.
        Dim result As New List(Of String)
        ' IsNullOrWhiteSpace tests the whole string only. A value such as " ;A" passes and splits
        ' into " " and "A", which keeps the entry that looks blank.
        If Not String.IsNullOrWhiteSpace(地区コード) Then
            ' The ";" argument becomes the single separator character. Split keeps empty entries
            ' and does not trim. Example: "A;;B " gives "A", "" and "B ". Codes should be stored
            ' without surrounding spaces, and callers comparing codes must allow for blank
            ' entries.
            result = 地区コード.Split(";").ToList
        End If
        ' A new list is created on each call, in the empty case too. Callers can add to or remove
        ' from the result without affecting 地区コード or any other caller.
        Return result
    End Function

    ''' <summary>
    ''' レコードで採用する地区ルールを返す
    ''' </summary>
    Public Function get基準_地区ルール() As String
        ' The 地区 rule is kept per slot, unlike 地区コード, which applies to the whole record and is
        ' read by get基準_地区コード. A priority outside 1 to 20 gives "".
        Select Case 基準優先順
            ' Example: priority 2 with a rule text in Kiso02Chiku returns that text even when
            ' 地区コード is empty. get基準_地区コード and this method are independent, and neither reads the
            ' other's value.
            Case 0, 1
                Return Kiso01Chiku
            Case 2
                Return Kiso02Chiku
            Case 3
                Return Kiso03Chiku
            Case 4
                Return Kiso04Chiku
            Case 5
                Return Kiso05Chiku
            Case 6
                Return Kiso06Chiku
            Case 7
                Return Kiso07Chiku
            Case 8
                Return Kiso08Chiku
            Case 9
                Return Kiso09Chiku
            Case 10
                Return Kiso10Chiku
            Case 11
                Return Kiso11Chiku
            Case 12
                Return Kiso12Chiku
            Case 13
                Return Kiso13Chiku
            Case 14
                Return Kiso14Chiku
            Case 15
                Return Kiso15Chiku
            Case 16
                Return Kiso16Chiku
            Case 17
                Return Kiso17Chiku
            Case 18
                Return Kiso18Chiku
            Case 19
                Return Kiso19Chiku
            Case 20
                Return Kiso20Chiku
            Case Else
                Return ""
        End Select
    End Function

    ''' <summary>
    ''' レコードで採用する単価基準テーブル名を返す
    ''' </summary>
    Public Function get基準_単価基準テーブル() As String
        ' The table name chosen here is the same value get基礎単価設定 uses to decide whether a slot
        ' counts as filled. This method does not apply that test: it returns the slot's name,
        ' Nothing or not.
        Select Case 基準優先順
            ' Example: priority 3 with Kiso03TankaKijyunTable never assigned returns Nothing,
            ' while priority 25 returns "". A caller that tests only for "" misses the first case.
            Case 0, 1
                Return Kiso01TankaKijyunTable
            Case 2
                Return Kiso02TankaKijyunTable
            Case 3
                Return Kiso03TankaKijyunTable
            Case 4
                Return Kiso04TankaKijyunTable
            Case 5
                Return Kiso05TankaKijyunTable
            Case 6
                Return Kiso06TankaKijyunTable
            Case 7
                Return Kiso07TankaKijyunTable
            Case 8
                Return Kiso08TankaKijyunTable
            Case 9
                Return Kiso09TankaKijyunTable
            Case 10
                Return Kiso10TankaKijyunTable
            Case 11
                Return Kiso11TankaKijyunTable
            Case 12
                Return Kiso12TankaKijyunTable
            Case 13
                Return Kiso13TankaKijyunTable
            Case 14
                Return Kiso14TankaKijyunTable
            Case 15
                Return Kiso15TankaKijyunTable
            Case 16
                Return Kiso16TankaKijyunTable
            Case 17
                Return Kiso17TankaKijyunTable
            Case 18
                Return Kiso18TankaKijyunTable
            Case 19
                Return Kiso19TankaKijyunTable
            Case 20
                Return Kiso20TankaKijyunTable
            Case Else
                Return ""
        End Select
    End Function

    ''' <summary>
    ''' レコードの基準優先順に登録されている単価の名前を返す
    ''' </summary>
    Public Function get基準_単価名() As String
        ' Returns the name of the slot chosen by 基準優先順, with the same out-of-range rule as the
        ' other get基準 methods: outside 1 to 20 gives "".
        Select Case 基準優先順
            ' Example: with Kiso01TankaName set and 基準優先順 never assigned, this returns that name,
            ' because the priority reads as 1.
            Case 0, 1
                Return Kiso01TankaName
            Case 2
                Return Kiso02TankaName
            Case 3
                Return Kiso03TankaName
            Case 4
                Return Kiso04TankaName
            Case 5
                Return Kiso05TankaName
            Case 6
                Return Kiso06TankaName
            Case 7
                Return Kiso07TankaName
            Case 8
                Return Kiso08TankaName
            Case 9
                Return Kiso09TankaName
            Case 10
                Return Kiso10TankaName
            Case 11
                Return Kiso11TankaName
            Case 12
                Return Kiso12TankaName
            Case 13
                Return Kiso13TankaName
            Case 14
                Return Kiso14TankaName
            Case 15
                Return Kiso15TankaName
            Case 16
                Return Kiso16TankaName
            Case 17
                Return Kiso17TankaName
            Case 18
                Return Kiso18TankaName
            Case 19
                Return Kiso19TankaName
            Case 20
                Return Kiso20TankaName
            Case Else
                Return ""
        End Select
    End Function

    ''' <summary>
    ''' 基礎単価設定をまとめた単価詳細設定のリストを返す
    ''' </summary>
    Public Function get基礎単価設定() As List(Of row_単価詳細設定)

        ' Slots are read in order from 1 to 20. The list ends at the first slot whose 単価基準テーブル is
        ' Nothing or empty, and later slots are ignored even if they are filled. Example: if slots
        ' 1, 2 and 4 are filled and slot 3 is empty, the result has two rows with Order 1 and 2.
        ' An empty slot 1 gives an empty list, never Nothing. Order always equals the slot number,
        ' so it lines up with 基準優先順. A table name made only of spaces counts as filled, because
        ' the test is IsNullOrEmpty and not IsNullOrWhiteSpace.
        Dim results As New List(Of row_単価詳細設定)

        'TankaKijyunTableに文字列が設定されていることを確認し、存在している場合にリストに追加している。
        If Not String.IsNullOrEmpty(Kiso01TankaKijyunTable) Then
            ' A fresh row is created for each slot. The returned rows share no instance with each
            ' other, and editing a row's fields does not write back into the Kiso properties.
            Dim row = New row_単価詳細設定
            ' Order is the fixed slot number, not a running count. Because the list stops at the
            ' first gap, the two coincide anyway and give 1, 2, 3 and so on without holes.
            row.Order = 1
            row.TankaKijyunTable = Kiso01TankaKijyunTable
            row.TankaName = Kiso01TankaName
            ' The number is copied as an Integer. A slot whose number was never set contributes 0
            ' here, even though its table name made it qualify.
            row.TankaSyuruiNo = Kiso01TankaSyuruiNo
            row.Saiyou = Kiso01Saiyou
            row.TekiyouNengetu = Kiso01TekiyouNengetu
            row.Chiku = Kiso01Chiku
            row.Comments = ""
            results.Add(row)
        Else
            ' Returning here, instead of moving to the next slot, is what makes the first empty
            ' table name end the list. Gaps are not skipped.
            Return results
        End If

        ' Reaching this test means slot 1 was added. Each later block repeats the same pattern, so
        ' rows always appear in slot order.
        If Not String.IsNullOrEmpty(Kiso02TankaKijyunTable) Then
            Dim row = New row_単価詳細設定
            row.Order = 2
            row.TankaKijyunTable = Kiso02TankaKijyunTable
            row.TankaName = Kiso02TankaName
            row.TankaSyuruiNo = Kiso02TankaSyuruiNo
            row.Saiyou = Kiso02Saiyou
            row.TekiyouNengetu = Kiso02TekiyouNengetu
            row.Chiku = Kiso02Chiku
            results.Add(row)
        Else
            Return results
        End If

        If Not String.IsNullOrEmpty(Kiso03TankaKijyunTable) Then
            Dim row = New row_単価詳細設定
            row.Order = 3
            row.TankaKijyunTable = Kiso03TankaKijyunTable
            row.TankaName = Kiso03TankaName
            row.TankaSyuruiNo = Kiso03TankaSyuruiNo
            row.Saiyou = Kiso03Saiyou
            row.TekiyouNengetu = Kiso03TekiyouNengetu
            row.Chiku = Kiso03Chiku
            results.Add(row)
        Else
            Return results
        End If

        If Not String.IsNullOrEmpty(Kiso04TankaKijyunTable) Then
            Dim row = New row_単価詳細設定
            row.Order = 4
            row.TankaKijyunTable = Kiso04TankaKijyunTable
            row.TankaName = Kiso04TankaName
            row.TankaSyuruiNo = Kiso04TankaSyuruiNo
            row.Saiyou = Kiso04Saiyou
            row.TekiyouNengetu = Kiso04TekiyouNengetu
            row.Chiku = Kiso04Chiku
            results.Add(row)
        Else
            Return results
        End If

        If Not String.IsNullOrEmpty(Kiso05TankaKijyunTable) Then
            Dim row = New row_単価詳細設定
            row.Order = 5
            row.TankaKijyunTable = Kiso05TankaKijyunTable
            row.TankaName = Kiso05TankaName
            row.TankaSyuruiNo = Kiso05TankaSyuruiNo
            row.Saiyou = Kiso05Saiyou
            row.TekiyouNengetu = Kiso05TekiyouNengetu
            row.Chiku = Kiso05Chiku
            results.Add(row)
        Else
            Return results
        End If

        If Not String.IsNullOrEmpty(Kiso06TankaKijyunTable) Then
            Dim row = New row_単価詳細設定
            row.Order = 6
            row.TankaKijyunTable = Kiso06TankaKijyunTable
            row.TankaName = Kiso06TankaName
            row.TankaSyuruiNo = Kiso06TankaSyuruiNo
            row.Saiyou = Kiso06Saiyou
            row.TekiyouNengetu = Kiso06TekiyouNengetu
            row.Chiku = Kiso06Chiku
            results.Add(row)
        Else
            Return results
        End If

        If Not String.IsNullOrEmpty(Kiso07TankaKijyunTable) Then
            Dim row = New row_単価詳細設定
            row.Order = 7
            row.TankaKijyunTable = Kiso07TankaKijyunTable
            row.TankaName = Kiso07TankaName
            row.TankaSyuruiNo = Kiso07TankaSyuruiNo
            row.Saiyou = Kiso07Saiyou
            row.TekiyouNengetu = Kiso07TekiyouNengetu
            row.Chiku = Kiso07Chiku
            results.Add(row)
        Else
            Return results
        End If

        If Not String.IsNullOrEmpty(Kiso08TankaKijyunTable) Then
            Dim row = New row_単価詳細設定
            row.Order = 8
            row.TankaKijyunTable = Kiso08TankaKijyunTable
            row.TankaName = Kiso08TankaName
            row.TankaSyuruiNo = Kiso08TankaSyuruiNo
            row.Saiyou = Kiso08Saiyou
            row.TekiyouNengetu = Kiso08TekiyouNengetu
            row.Chiku = Kiso08Chiku
            results.Add(row)
        Else
            Return results
        End If

        If Not String.IsNullOrEmpty(Kiso09TankaKijyunTable) Then
            Dim row = New row_単価詳細設定
            row.Order = 9
            row.TankaKijyunTable = Kiso09TankaKijyunTable
            row.TankaName = Kiso09TankaName
            row.TankaSyuruiNo = Kiso09TankaSyuruiNo
            row.Saiyou = Kiso09Saiyou
            row.TekiyouNengetu = Kiso09TekiyouNengetu
            row.Chiku = Kiso09Chiku
            results.Add(row)
        Else
            Return results
        End If

        If Not String.IsNullOrEmpty(Kiso10TankaKijyunTable) Then
            Dim row = New row_単価詳細設定
            row.Order = 10
            row.TankaKijyunTable = Kiso10TankaKijyunTable
            row.TankaName = Kiso10TankaName
            row.TankaSyuruiNo = Kiso10TankaSyuruiNo
            row.Saiyou = Kiso10Saiyou
            row.TekiyouNengetu = Kiso10TekiyouNengetu
            row.Chiku = Kiso10Chiku
            results.Add(row)
        Else
            Return results
        End If

        If Not String.IsNullOrEmpty(Kiso11TankaKijyunTable) Then
            Dim row = New row_単価詳細設定
            row.Order = 11
            row.TankaKijyunTable = Kiso11TankaKijyunTable
            row.TankaName = Kiso11TankaName
            row.TankaSyuruiNo = Kiso11TankaSyuruiNo
            row.Saiyou = Kiso11Saiyou
            row.TekiyouNengetu = Kiso11TekiyouNengetu
            row.Chiku = Kiso11Chiku
            results.Add(row)
        Else
            Return results
        End If

        If Not String.IsNullOrEmpty(Kiso12TankaKijyunTable) Then
            Dim row = New row_単価詳細設定
            row.Order = 12
            row.TankaKijyunTable = Kiso12TankaKijyunTable
            row.TankaName = Kiso12TankaName
            row.TankaSyuruiNo = Kiso12TankaSyuruiNo
            row.Saiyou = Kiso12Saiyou
            row.TekiyouNengetu = Kiso12TekiyouNengetu
            row.Chiku = Kiso12Chiku
            results.Add(row)
        Else
            Return results
        End If

        If Not String.IsNullOrEmpty(Kiso13TankaKijyunTable) Then
            Dim row = New row_単価詳細設定
            row.Order = 13
            row.TankaKijyunTable = Kiso13TankaKijyunTable
            row.TankaName = Kiso13TankaName
            row.TankaSyuruiNo = Kiso13TankaSyuruiNo
            row.Saiyou = Kiso13Saiyou
            row.TekiyouNengetu = Kiso13TekiyouNengetu
            row.Chiku = Kiso13Chiku
            results.Add(row)
        Else
            Return results
        End If

        If Not String.IsNullOrEmpty(Kiso14TankaKijyunTable) Then
            Dim row = New row_単価詳細設定
            row.Order = 14
            row.TankaKijyunTable = Kiso14TankaKijyunTable
            row.TankaName = Kiso14TankaName
            row.TankaSyuruiNo = Kiso14TankaSyuruiNo
            row.Saiyou = Kiso14Saiyou
            row.TekiyouNengetu = Kiso14TekiyouNengetu
            row.Chiku = Kiso14Chiku
            results.Add(row)
        Else
            Return results
        End If

        If Not String.IsNullOrEmpty(Kiso15TankaKijyunTable) Then
            Dim row = New row_単価詳細設定
            row.Order = 15
            row.TankaKijyunTable = Kiso15TankaKijyunTable
            row.TankaName = Kiso15TankaName
            row.TankaSyuruiNo = Kiso15TankaSyuruiNo
            row.Saiyou = Kiso15Saiyou
            row.TekiyouNengetu = Kiso15TekiyouNengetu
            row.Chiku = Kiso15Chiku
            results.Add(row)
        Else
            Return results
        End If

        If Not String.IsNullOrEmpty(Kiso16TankaKijyunTable) Then
            Dim row = New row_単価詳細設定
            row.Order = 16
            row.TankaKijyunTable = Kiso16TankaKijyunTable
            row.TankaName = Kiso16TankaName
            row.TankaSyuruiNo = Kiso16TankaSyuruiNo
            row.Saiyou = Kiso16Saiyou
            row.TekiyouNengetu = Kiso16TekiyouNengetu
            row.Chiku = Kiso16Chiku
            results.Add(row)
        Else
            Return results
        End If

        If Not String.IsNullOrEmpty(Kiso17TankaKijyunTable) Then
            Dim row = New row_単価詳細設定
            row.Order = 17
            row.TankaKijyunTable = Kiso17TankaKijyunTable
            row.TankaName = Kiso17TankaName
            row.TankaSyuruiNo = Kiso17TankaSyuruiNo
            row.Saiyou = Kiso17Saiyou
            row.TekiyouNengetu = Kiso17TekiyouNengetu
            row.Chiku = Kiso17Chiku
            results.Add(row)
        Else
            Return results
        End If

        If Not String.IsNullOrEmpty(Kiso18TankaKijyunTable) Then
            Dim row = New row_単価詳細設定
            row.Order = 18
            row.TankaKijyunTable = Kiso18TankaKijyunTable
            row.TankaName = Kiso18TankaName
            row.TankaSyuruiNo = Kiso18TankaSyuruiNo
            row.Saiyou = Kiso18Saiyou
            row.TekiyouNengetu = Kiso18TekiyouNengetu
            row.Chiku = Kiso18Chiku
            results.Add(row)
        Else
            Return results
        End If

        If Not String.IsNullOrEmpty(Kiso19TankaKijyunTable) Then
            Dim row = New row_単価詳細設定
            row.Order = 19
            row.TankaKijyunTable = Kiso19TankaKijyunTable
            row.TankaName = Kiso19TankaName
            row.TankaSyuruiNo = Kiso19TankaSyuruiNo
            row.Saiyou = Kiso19Saiyou
            row.TekiyouNengetu = Kiso19TekiyouNengetu
            row.Chiku = Kiso19Chiku
            results.Add(row)
        Else
            Return results
        End If

        ' The twentieth test. If it fails, the builder returns the nineteen rows already
        ' collected.
        If Not String.IsNullOrEmpty(Kiso20TankaKijyunTable) Then
            Dim row = New row_単価詳細設定
            row.Order = 20
            row.TankaKijyunTable = Kiso20TankaKijyunTable
            row.TankaName = Kiso20TankaName
            row.TankaSyuruiNo = Kiso20TankaSyuruiNo
            row.Saiyou = Kiso20Saiyou
            row.TekiyouNengetu = Kiso20TekiyouNengetu
            row.Chiku = Kiso20Chiku
            results.Add(row)
        Else
            Return results
        End If
        ' Reached only when all 20 slots have a table name.
        Return results
    End Function

    ''' <summary>
    ''' 損料単価設定を単価詳細設定のリストに変換し返します。
    ''' </summary>
    Public Function get損料単価設定() As List(Of row_単価詳細設定)


        ' Works like get基礎単価設定 but over ten slots. The list ends at the first empty 単価基準テーブル, an
        ' empty slot 1 gives an empty list, and Order equals the slot number. No property selects
        ' a Sonryou slot by priority, so this list is the only way these slots are read here.
        Dim results As New List(Of row_単価詳細設定)

        'TankaKijyunTableに文字列が設定されていることを確認し、存在している場合にリストに追加している。
        If Not String.IsNullOrEmpty(Sonryou01TankaKijyunTable) Then
            ' As in the Kiso builder, each row is new and Order is the slot number. Both lists use
            ' row_単価詳細設定, so a caller holding both cannot tell Kiso rows from Sonryou rows by type
            ' or by Order.
            Dim row = New row_単価詳細設定
            row.Order = 1
            row.TankaKijyunTable = Sonryou01TankaKijyunTable
            row.TankaName = Sonryou01TankaName
            ' The number is copied but never searched. get指定単価種類Noが一番初めに出現する基礎単価優先順の値 looks only
            ' at the Kiso numbers.
            row.TankaSyuruiNo = Sonryou01TankaSyuruiNo
            row.Saiyou = Sonryou01Saiyou
            row.TekiyouNengetu = Sonryou01TekiyouNengetu
            row.Chiku = Sonryou01Chiku
            row.Comments = ""
            results.Add(row)
        Else
            ' Returning here, instead of moving to the next slot, is what makes the first empty
            ' table name end the list. Gaps are not skipped.
            Return results
        End If

        If Not String.IsNullOrEmpty(Sonryou02TankaKijyunTable) Then
            Dim row = New row_単価詳細設定
            row.Order = 2
            row.TankaKijyunTable = Sonryou02TankaKijyunTable
            row.TankaName = Sonryou02TankaName
            row.TankaSyuruiNo = Sonryou02TankaSyuruiNo
            row.Saiyou = Sonryou02Saiyou
            row.TekiyouNengetu = Sonryou02TekiyouNengetu
            row.Chiku = Sonryou02Chiku
            results.Add(row)
        Else
            Return results
        End If

        If Not String.IsNullOrEmpty(Sonryou03TankaKijyunTable) Then
            Dim row = New row_単価詳細設定
            row.Order = 3
            row.TankaKijyunTable = Sonryou03TankaKijyunTable
            row.TankaName = Sonryou03TankaName
            row.TankaSyuruiNo = Sonryou03TankaSyuruiNo
            row.Saiyou = Sonryou03Saiyou
            row.TekiyouNengetu = Sonryou03TekiyouNengetu
            row.Chiku = Sonryou03Chiku
            results.Add(row)
        Else
            Return results
        End If

        If Not String.IsNullOrEmpty(Sonryou04TankaKijyunTable) Then
            Dim row = New row_単価詳細設定
            row.Order = 4
            row.TankaKijyunTable = Sonryou04TankaKijyunTable
            row.TankaName = Sonryou04TankaName
            row.TankaSyuruiNo = Sonryou04TankaSyuruiNo
            row.Saiyou = Sonryou04Saiyou
            row.TekiyouNengetu = Sonryou04TekiyouNengetu
            row.Chiku = Sonryou04Chiku
            results.Add(row)
        Else
            Return results
        End If

        If Not String.IsNullOrEmpty(Sonryou05TankaKijyunTable) Then
            Dim row = New row_単価詳細設定
            row.Order = 5
            row.TankaKijyunTable = Sonryou05TankaKijyunTable
            row.TankaName = Sonryou05TankaName
            row.TankaSyuruiNo = Sonryou05TankaSyuruiNo
            row.Saiyou = Sonryou05Saiyou
            row.TekiyouNengetu = Sonryou05TekiyouNengetu
            row.Chiku = Sonryou05Chiku
            results.Add(row)
        Else
            Return results
        End If

        If Not String.IsNullOrEmpty(Sonryou06TankaKijyunTable) Then
            Dim row = New row_単価詳細設定
            row.Order = 6
            row.TankaKijyunTable = Sonryou06TankaKijyunTable
            row.TankaName = Sonryou06TankaName
            row.TankaSyuruiNo = Sonryou06TankaSyuruiNo
            row.Saiyou = Sonryou06Saiyou
            row.TekiyouNengetu = Sonryou06TekiyouNengetu
            row.Chiku = Sonryou06Chiku
            results.Add(row)
        Else
            Return results
        End If

        If Not String.IsNullOrEmpty(Sonryou07TankaKijyunTable) Then
            Dim row = New row_単価詳細設定
            row.Order = 7
            row.TankaKijyunTable = Sonryou07TankaKijyunTable
            row.TankaName = Sonryou07TankaName
            row.TankaSyuruiNo = Sonryou07TankaSyuruiNo
            row.Saiyou = Sonryou07Saiyou
            row.TekiyouNengetu = Sonryou07TekiyouNengetu
            row.Chiku = Sonryou07Chiku
            results.Add(row)
        Else
            Return results
        End If

        If Not String.IsNullOrEmpty(Sonryou08TankaKijyunTable) Then
            Dim row = New row_単価詳細設定
            row.Order = 8
            row.TankaKijyunTable = Sonryou08TankaKijyunTable
            row.TankaName = Sonryou08TankaName
            row.TankaSyuruiNo = Sonryou08TankaSyuruiNo
            row.Saiyou = Sonryou08Saiyou
            row.TekiyouNengetu = Sonryou08TekiyouNengetu
            row.Chiku = Sonryou08Chiku
            results.Add(row)
        Else
            Return results
        End If

        If Not String.IsNullOrEmpty(Sonryou09TankaKijyunTable) Then
            Dim row = New row_単価詳細設定
            row.Order = 9
            row.TankaKijyunTable = Sonryou09TankaKijyunTable
            row.TankaName = Sonryou09TankaName
            row.TankaSyuruiNo = Sonryou09TankaSyuruiNo
            row.Saiyou = Sonryou09Saiyou
            row.TekiyouNengetu = Sonryou09TekiyouNengetu
            row.Chiku = Sonryou09Chiku
            results.Add(row)
        Else
            Return results
        End If

        ' The tenth and last Sonryou test. If it fails, the builder returns the nine rows already
        ' built.
        If Not String.IsNullOrEmpty(Sonryou10TankaKijyunTable) Then
            Dim row = New row_単価詳細設定
            row.Order = 10
            row.TankaKijyunTable = Sonryou10TankaKijyunTable
            row.TankaName = Sonryou10TankaName
            row.TankaSyuruiNo = Sonryou10TankaSyuruiNo
            row.Saiyou = Sonryou10Saiyou
            row.TekiyouNengetu = Sonryou10TekiyouNengetu
            row.Chiku = Sonryou10Chiku
            results.Add(row)
        Else
            Return results
        End If
        ' Reached only when all ten slots have a table name.
        Return results
    End Function

    ''' <summary>
    ''' 計算設定機能に必要なデータを取り出しパックした上で返します。
    ''' </summary>
    Public Function get計算設定() As Row_KeisanSetteiMaster
        ' A new instance is built on each call, so edits to the returned row do not flow back into
        ' this record. Only the standard user, ID, rule and comments are packed. KeisanSetteiName
        ' is not copied.
        Dim row As New Row_KeisanSetteiMaster
        ' KeisanSetteiHyoujyunUser is a plain auto-property, but the pack reads current values at
        ' call time. A change made without a notification is still picked up here.
        row.HyoujyunUser = KeisanSetteiHyoujyunUser
        row.ID = KeisanSetteiID
        row.Rule = KeisanSetteiRule
        ' Comments_KeisanSettei is the only Comments_ value this method reads. The other Comments_
        ' properties are not copied.
        row.Comments = Comments_KeisanSettei
        Return row
    End Function

    ''' <summary>
    ''' 経費区分機能に必要なデータを取り出しパックした上で返します。
    ''' </summary>
    Public Function get経費区分() As Row_KeihikubunMaster

        ' A new Row_KeihikubunMaster is built from the flat KeihiKubun properties on each call.
        ' The keihikubunMaster property is neither read nor updated here. KeihiKubunKubun,
        ' KeihiKubunType and KeihiKubunName are not copied.
        Dim row As New Row_KeihikubunMaster
        ' The hierarchy pair comes from the KeihiKubunKaisou properties, and the item pair from
        ' KeihiKubunHyoujyunUser and KeihiKubunID. These are four separate values, unlike in
        ' get帳票パターン, which reuses one pair for both.
        row.Kaisou_HyoujyunUser = KeihiKubunKaisouHyoujyunUser
        row.Kaisou_ID = KeihiKubunKaisouID
        row.HyoujyunUser = KeihiKubunHyoujyunUser
        row.ID = KeihiKubunID
        row.Rule = KeihiKubunRule
        ' Comments_KeihiKubun supplies the comment. 経費区分_絞込キーワード_ルール is not carried into the row.
        row.Comments = Comments_KeihiKubun
        Return row

    End Function

    ''' <summary>
    ''' 帳票パターン機能に必要なデータを取り出しパックした上で返します。
    ''' </summary>
    Public Function get帳票パターン() As Row_CyouhyouPatternMaster

        ' This record stores one standard user and one ID for report patterns, so the hierarchy
        ' fields and the pattern fields receive the same two values. 帳票パターン_名称 is not copied. A
        ' new instance is built on each call.
        Dim row As New Row_CyouhyouPatternMaster
        ' Example: 帳票パターン_標準ユーザー = "U" and 帳票パターン_ID = "P1" produce a row whose
        ' Kaisou_HyoujyunUser and HyoujyunUser are both "U" and whose Kaisou_ID and ID are both
        ' "P1".
        row.Kaisou_HyoujyunUser = 帳票パターン_標準ユーザー
        row.Kaisou_ID = 帳票パターン_ID
        row.HyoujyunUser = 帳票パターン_標準ユーザー
        row.ID = 帳票パターン_ID
        row.Rule = 帳票パターン_ルール
        row.Comments = Comments_CyouhyouPattern
        Return row


    End Function

    ''' <summary>
    ''' 基礎単価設定を優先順に探査し、指定単価種類Noが最初に一致した単価名、採用、適用年月、地区を返します。
    ''' </summary>
    ''' <param name="単価種類No">欲しい単価種類No</param>
    Public Function get指定単価種類Noが一番初めに出現する基礎単価優先順の値(単価種類No As Integer, ByRef 単価名 As String, ByRef 採用 As String, ByRef 適用年月 As String, ByRef 地区 As String) As Boolean
        ' Scans slots 1 to 20 in order, so when the same 単価種類No appears in several slots the
        ' lowest-numbered slot wins. This method does not stop at an empty 単価基準テーブル, unlike
        ' get基礎単価設定, and it ignores 基準優先順. The ByRef arguments are written only on a match. On
        ' False they keep whatever the caller passed in. 採用 is handed back as stored and is not
        ' run through ルールによる単価採用, so the caller must translate it for a month.
        Dim result As Boolean

        ' A slot never given a number holds 0. Asking for 単価種類No 0 therefore matches the first
        ' such slot and returns that slot's name, 採用, month and 地区.
        If Kiso01TankaSyuruiNo = 単価種類No Then
            単価名 = Kiso01TankaName
            採用 = Kiso01Saiyou
            適用年月 = Kiso01TekiyouNengetu
            地区 = Kiso01Chiku
            ' All four outputs are assigned before result is set. Because the branches form an
            ' ElseIf chain, the values of at most one slot are written on any call.
            result = True
        ElseIf Kiso02TankaSyuruiNo = 単価種類No Then
            単価名 = Kiso02TankaName
            採用 = Kiso02Saiyou
            適用年月 = Kiso02TekiyouNengetu
            地区 = Kiso02Chiku
            result = True
        ElseIf Kiso03TankaSyuruiNo = 単価種類No Then
            単価名 = Kiso03TankaName
            採用 = Kiso03Saiyou
            適用年月 = Kiso03TekiyouNengetu
            地区 = Kiso03Chiku
            result = True
        ElseIf Kiso04TankaSyuruiNo = 単価種類No Then
            単価名 = Kiso04TankaName
            採用 = Kiso04Saiyou
            適用年月 = Kiso04TekiyouNengetu
            地区 = Kiso04Chiku
            result = True
        ElseIf Kiso05TankaSyuruiNo = 単価種類No Then
            単価名 = Kiso05TankaName
            採用 = Kiso05Saiyou
            適用年月 = Kiso05TekiyouNengetu
            地区 = Kiso05Chiku
            result = True
        ElseIf Kiso06TankaSyuruiNo = 単価種類No Then
            単価名 = Kiso06TankaName
            採用 = Kiso06Saiyou
            適用年月 = Kiso06TekiyouNengetu
            地区 = Kiso06Chiku
            result = True
        ElseIf Kiso07TankaSyuruiNo = 単価種類No Then
            単価名 = Kiso07TankaName
            採用 = Kiso07Saiyou
            適用年月 = Kiso07TekiyouNengetu
            地区 = Kiso07Chiku
            result = True
        ElseIf Kiso08TankaSyuruiNo = 単価種類No Then
            単価名 = Kiso08TankaName
            採用 = Kiso08Saiyou
            適用年月 = Kiso08TekiyouNengetu
            地区 = Kiso08Chiku
            result = True
        ElseIf Kiso09TankaSyuruiNo = 単価種類No Then
            単価名 = Kiso09TankaName
            採用 = Kiso09Saiyou
            適用年月 = Kiso09TekiyouNengetu
            地区 = Kiso09Chiku
            result = True
        ElseIf Kiso10TankaSyuruiNo = 単価種類No Then
            単価名 = Kiso10TankaName
            採用 = Kiso10Saiyou
            適用年月 = Kiso10TekiyouNengetu
            地区 = Kiso10Chiku
            result = True
        ElseIf Kiso11TankaSyuruiNo = 単価種類No Then
            単価名 = Kiso11TankaName
            採用 = Kiso11Saiyou
            適用年月 = Kiso11TekiyouNengetu
            地区 = Kiso11Chiku
            result = True
        ElseIf Kiso12TankaSyuruiNo = 単価種類No Then
            単価名 = Kiso12TankaName
            採用 = Kiso12Saiyou
            適用年月 = Kiso12TekiyouNengetu
            地区 = Kiso12Chiku
            result = True
        ElseIf Kiso13TankaSyuruiNo = 単価種類No Then
            単価名 = Kiso13TankaName
            採用 = Kiso13Saiyou
            適用年月 = Kiso13TekiyouNengetu
            地区 = Kiso13Chiku
            result = True
        ElseIf Kiso14TankaSyuruiNo = 単価種類No Then
            単価名 = Kiso14TankaName
            採用 = Kiso14Saiyou
            適用年月 = Kiso14TekiyouNengetu
            地区 = Kiso14Chiku
            result = True
        ElseIf Kiso15TankaSyuruiNo = 単価種類No Then
            単価名 = Kiso15TankaName
            採用 = Kiso15Saiyou
            適用年月 = Kiso15TekiyouNengetu
            地区 = Kiso15Chiku
            result = True
        ElseIf Kiso16TankaSyuruiNo = 単価種類No Then
            単価名 = Kiso16TankaName
            採用 = Kiso16Saiyou
            適用年月 = Kiso16TekiyouNengetu
            地区 = Kiso16Chiku
            result = True
        ElseIf Kiso17TankaSyuruiNo = 単価種類No Then
            単価名 = Kiso17TankaName
            採用 = Kiso17Saiyou
            適用年月 = Kiso17TekiyouNengetu
            地区 = Kiso17Chiku
            result = True
        ElseIf Kiso18TankaSyuruiNo = 単価種類No Then
            単価名 = Kiso18TankaName
            採用 = Kiso18Saiyou
            適用年月 = Kiso18TekiyouNengetu
            地区 = Kiso18Chiku
            result = True
        ElseIf Kiso19TankaSyuruiNo = 単価種類No Then
            単価名 = Kiso19TankaName
            採用 = Kiso19Saiyou
            適用年月 = Kiso19TekiyouNengetu
            地区 = Kiso19Chiku
            result = True
        ElseIf Kiso20TankaSyuruiNo = 単価種類No Then
            単価名 = Kiso20TankaName
            採用 = Kiso20Saiyou
            適用年月 = Kiso20TekiyouNengetu
            地区 = Kiso20Chiku
            result = True
        Else
            ' Example: a failed call after a successful one leaves the first call's 単価名 and 採用 in
            ' the caller's variables. Only the False result shows that they are stale.
            result = False
        End If
        Return result
    End Function
End Class
