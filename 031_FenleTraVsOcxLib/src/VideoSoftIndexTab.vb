' A Windows Forms TabControl that offers the property and event surface of an older tab control:
' OLE integer colors, one pipe-separated Caption for all tabs, NumTabs, CurrTab and a cancellable
' Switch event. A tab change started in code goes through CurrTab, and a change started by the
' user goes through the Selecting handler. Both can raise Switch, and _blnSwitchEventEnd keeps one
' change from raising it twice, while OldSelectedIndex records the page to return to on cancel.
' When VisibleTabPageManagerEnable is on and a TabControlPageManager exists, logical tab numbers
' are converted through that manager. Headers are drawn by OnPaint and OnDrawItem when
' TabFlatStyle is set, and TabHeight = 1 collapses them through TabDogEarHiden.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Windows.Forms.VisualStyles
Imports FenleTra.Migration
Imports FenleTra.Migration.Controls

''' <summary>
''' Indexes given to CurrTab, TabCaption, TabEnabled and TabColor(Index) are logical tab numbers.
''' They differ from TabPages positions only when IsEnableInvisibleTabPage is true.
''' </summary>
Public Class VideoSoftIndexTab
    Inherits System.Windows.Forms.TabControl

    Public Overloads Property Top_Twip As Integer
        Set
        End Set
        Get

        End Get
    End Property
    ''' <summary>
    ''' Holds the last value requested through Visible. MyBase.Visible reads False while any parent
    ''' is hidden, so the request is kept separately.
    ''' </summary>
    Dim _VisiblePropertyValue As Boolean = True
    <System.ComponentModel.DefaultValue(GetType(Boolean), "True")>
    Public Overloads Property Visible As Boolean
        Set(Value As Boolean)
            MyBase.Visible = Value          '常に指示されたまま
            _VisiblePropertyValue = Value
        End Set
        Get
            Return MyBase.Visible
        End Get
    End Property
    ''' <summary>
    ''' Can differ from Visible: setting Visible = True on a control inside a hidden panel makes
    ''' Visible read False, while IsVisible returns True.
    ''' </summary>
    Public Function IsVisible() As Boolean
        Return _VisiblePropertyValue
    End Function ' VB2017へ移行対応記述
    ''' <summary>
    ''' Set by the TabHeight setter, which makes it True only for TabHeight = 1. The Selected
    ''' handler reads it and applies TabHeight = 1 again after every tab change.
    ''' </summary>
    Public Property HideTabHeader As Boolean

    Public Overloads Property Height_Twip As Integer
        Set
        End Set
        Get

        End Get
    End Property

    ''' <summary>
    ''' The setter discards its value, so BackColor always reads Transparent. Because of that,
    ''' OnPaint fills the control with the parent's BackColor whenever there is a parent.
    ''' </summary>
    Overrides Property BackColor() As Color
        Set
        End Set
        Get
            Return Color.Transparent
        End Get
    End Property

    ''' <summary>
    ''' Assignments are ignored. Header text colors come from FrontTabForeColor for the selected tab
    ''' and from SystemColors.ControlText for the others.
    ''' </summary>
    Overrides Property ForeColor() As Color
        Set
        End Set
        Get
            Return Color.Black
        End Get
    End Property

    ''' <summary>
    ''' Fill color of the selected tab's header in OnDrawItem. Color.Empty falls back to
    ''' SystemColors.ButtonFace there.
    ''' </summary>
    Private _FrontTabColor As Color = SystemColors.ButtonFace
    <System.ComponentModel.DefaultValue(GetType(Color), "ButtonFace")>
    Public Property FrontTabColor() As Color
        Set(Value As Color)
            _FrontTabColor = Value
        End Set
        Get
            Return _FrontTabColor
        End Get
    End Property
    ''' <summary>
    ''' Follows the WinForms ShouldSerialize naming pattern: the designer writes FrontTabColor into
    ''' generated code only when it differs from ButtonFace.
    ''' </summary>
    Private Function ShouldSerializeFrontTabColor() As Boolean
        Return _FrontTabColor <> SystemColors.ButtonFace
    End Function
    ''' <summary>
    ''' Works on the same field as FrontTabColor, but as an OLE color integer. It is hidden from
    ''' designer serialization, so only FrontTabColor is persisted.
    ''' </summary>
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
    Public Property VB6FrontTabColor() As Integer
        Set(Value As Integer)
            '-- VBの基本色で指定された場合に変換する
            _FrontTabColor = ColorTranslator.FromOle(Value)
        End Set
        Get
            '-- VBの基本色に変換する
            Return ColorTranslator.ToOle(_FrontTabColor)
        End Get
    End Property

    ''' <summary>
    ''' Fill color for unselected tab headers that have no entry in _lstTabColor.
    ''' </summary>
    Private _BackTabColor As Color = SystemColors.ButtonFace
    <System.ComponentModel.DefaultValue(GetType(Integer), "-2147483633")>
    Public Property BackTabColor() As Integer
        Set(Value As Integer)
            ' ColorTranslator.FromOle maps OLE system-color values to system Colors and ordinary
            ' values to RGB, and ToOle maps them back on read.
            _BackTabColor = ColorTranslator.FromOle(Value)
        End Set
        Get
            Return ColorTranslator.ToOle(_BackTabColor)
        End Get
    End Property
    ''' <summary>
    ''' Decides whether the designer writes BackTabColor. It compares the Color field, not the
    ''' integer, with SystemColors.ButtonFace.
    ''' </summary>
    Private Function ShouldSerializeBackTabColor() As Boolean
        Return _BackTabColor <> SystemColors.ButtonFace
    End Function
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
    Public Property VB6BackTabColor() As Integer
        Set(Value As Integer)
            '-- VBの基本色で指定された場合に変換する
            _BackTabColor = ColorTranslator.FromOle(Value)
        End Set
        Get
            '-- VBの基本色に変換する
            Return ColorTranslator.ToOle(_BackTabColor)
        End Get
    End Property

    Private _TabColor As Color = SystemColors.ButtonFace

    Public Property TabColor() As Integer
        Set(Value As Integer)
            ' Converts the OLE integer to a Color. This parameterless form touches only _TabColor,
            ' not the per-tab list below.
            _TabColor = ColorTranslator.FromOle(Value)
        End Set
        Get
            Return ColorTranslator.ToOle(_TabColor)
        End Get
    End Property

    ''' <summary>
    ''' Per-tab header colors as OLE integers, keyed by logical tab number and sorted by key. It is
    ''' Nothing until the first indexed set, which means no tab has its own color.
    ''' </summary>
    Private _lstTabColor As Generic.SortedList(Of Integer, Integer)
    ''' <summary>
    ''' Unregistered tabs read as BackTabColor, and setting an index twice overwrites it. For
    ''' example, after TabColor(2) = &amp;HFF, TabColor(2) returns &amp;HFF while TabColor(1) still
    ''' returns BackTabColor.
    ''' </summary>
    Property TabColor(ByVal Index As Integer) As Integer
        Get
            '-- 登録数０の時
            If _lstTabColor Is Nothing Then Return BackTabColor

            '-- TabIndex がリストにない場合
            If _lstTabColor.ContainsKey(Index) = False Then Return BackTabColor

            '-- 登録色を返す
            Return _lstTabColor(Index)
        End Get

        Set(ByVal Value As Integer)

            '-- 最初の登録の時
            If _lstTabColor Is Nothing Then
                _lstTabColor = New Generic.SortedList(Of Integer, Integer)

                '-- 念のため登録を消す
                _lstTabColor.Clear()
            End If

            '-- 既に登録済みの場合
            If _lstTabColor.ContainsKey(Index) = True Then
                _lstTabColor(Index) = Value
            Else
                _lstTabColor.Add(Index, Value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' With the page manager active, the count comes from the manager, which can include pages not
    ''' present in TabPages. Otherwise it is TabPages.Count.
    ''' </summary>
    Public Property NumTabs As Short
        Get
            If IsEnableInvisibleTabPage() Then
                '-- タブコントローラー配下で管理
                Return _tabpagemanager.TabPageCount
            Else
                Return CShort(MyBase.TabPages.Count)
            End If
        End Get
        Set(value As Short)
            ' Design-time assignments are ignored, so the designer's serialized value cannot add
            ' pages.
            If Me.DesignMode Then
                Exit Property
            End If

            Dim blnCreateEnd As Boolean = False
            Dim intControlCount As Integer
            If IsEnableInvisibleTabPage() Then
                '-- タブコントローラー配下で管理
                intControlCount = _tabpagemanager.TabPageCount
            Else
                ' Every child of a TabControl is a TabPage, so Controls.Count equals the page
                ' count here.
                intControlCount = Me.Controls.Count
            End If

            ' Growth appends empty TabPages. For example, with 2 pages and value 5, the loop runs
            ' for i = 2, 3 and 4 and adds three pages.
            If intControlCount < value Then
                For i As Integer = intControlCount To value - 1
                    'VS2005でのTabPages.Add対応
                    Dim pg As New System.Windows.Forms.TabPage
                    MyBase.TabPages.Add(pg)
                Next

                'ボタン生成終了
                blnCreateEnd = True
            ElseIf intControlCount > value Then
                ' Shrinking removes nothing, so NumTabs keeps returning the larger count. Surplus
                ' pages are removed or renamed by the Caption setter instead.
                For i As Integer = intControlCount - 1 To value Step -1
                    If value < intControlCount - 1 Then
                        '※VS2005でのTabPages.Add対応
                        'VB6では実行時コントロール削除はできないが、循環コールを避けるため
                        'ここでコントロールを削除しても、カレント行しか表示できないので
                        'ここでコントロールを削除しても何も変わらない
                        'VB6仕様より、コントロールを使い回すことにする
                    Else
                        Exit For
                    End If
                Next

                'ボタン生成終了
                blnCreateEnd = True
            End If
        End Set
    End Property

    ''' <summary>
    ''' The setter ignores its argument and selects the page given by _CurrTab, translated through
    ''' the manager when it is in use. Any caller must therefore assign _CurrTab first, as CurrTab
    ''' does.
    ''' </summary>
    Shadows Property SelectedIndex As Integer
        Get
            Return MyBase.SelectedIndex
        End Get
        Set(Value As Integer)
            If Me.DesignMode Then
                MyBase.SelectedIndex = CInt(_CurrTab)
            Else
                '-- タブコントローラー使用
                If _VisibleTabPageManagerEnable AndAlso _tabpagemanager IsNot Nothing Then
                    MyBase.SelectedIndex = _tabpagemanager.GetTabIndexFromVB6TabIndex(_CurrTab)
                Else
                    MyBase.SelectedIndex = _CurrTab
                End If
            End If
        End Set
    End Property

    ''' <summary>
    ''' The logical tab last requested through CurrTab. The CurrTab getter does not read it; the
    ''' getter derives its value from the current selection.
    ''' </summary>
    Private _CurrTab As Short
    ''' <summary>
    ''' Order matters here: record the previous selection, capture the focused control, translate
    ''' the indexes, reject an invalid target, raise a cancellable Switch, select the page, then
    ''' move the shared control.
    ''' </summary>
    Property CurrTab() As Short
        Set(ByVal Value As Short)
            Dim lngSaveTab As Integer = _CurrTab
            Dim lngSaveSelectedIndex As Integer = MyBase.SelectedIndex
            ' The Selected handler normally keeps OldSelectedIndex current. This step catches a
            ' selection that changed without that handler updating it.
            If lngSaveSelectedIndex <> OldSelectedIndex Then
                OldSelectedIndex = lngSaveSelectedIndex
            End If

            _CurrTab = Value

            ' FindForm returns Nothing while the control is not yet placed on a form. In that case
            ' the active control is not queried.
            If Me.FindForm Is Nothing Then
            Else
                '-- アクティブなコントロールを確保
                focusedControl = ControlManager.GetRealActiveControl(Me.FindForm)
            End If

            '-- カレントコントロール・アクティブコントロール取得できない場合
            If focusedControl Is Nothing Then
                ' From here on focusedControl is never Nothing.
                focusedControl = Me
            End If

            '-- TabPageコントローラー使用時とそれ無し時の処理の違い......
            Dim intSelectedIndex As Integer
            Dim intSelectedIndex2 As Integer
            Dim intCurTab As Integer
            ' With the manager in use, intSelectedIndex and intSelectedIndex2 become the logical
            ' numbers of the current and previous pages, and intCurTab becomes the physical
            ' position of Value.
            If IsEnableInvisibleTabPage() Then
                intSelectedIndex = _tabpagemanager.GetCurTabFromSelectedIndex(MyBase.SelectedIndex)
                intSelectedIndex2 = _tabpagemanager.GetCurTabFromSelectedIndex(OldSelectedIndex)
                intCurTab = _tabpagemanager.GetTabIndexFromVB6TabIndex(Value)
            Else
                intSelectedIndex = Me.SelectedIndex
                intSelectedIndex2 = OldSelectedIndex
                intCurTab = Value
            End If

            ' A physical index below -1 counts as invalid. -1 itself passes through to the
            ' selection below.
            If intCurTab < -1 Then
                ' 不正な値がプロパティに設定された場合、処理を中止する
                '（設計者使用時にコントロールに不正な値が設定された場合想定）
                _CurrTab = CShort(intSelectedIndex2)
                ' The SelectedIndex setter reads _CurrTab, so restoring _CurrTab first is what
                ' makes this call reselect the previous page.
                Me.SelectedIndex = OldSelectedIndex

                Exit Property
            End If

            ' Switch is raised only when a page is selected and it differs from the requested tab.
            ' For example, on tab 1, CurrTab = 3 raises Switch(1, 3, 0), while CurrTab = 1 raises
            ' nothing.
            If intSelectedIndex > -1 AndAlso intSelectedIndex <> Value Then
                Dim shortIndex As Short = CShort(intSelectedIndex)
                Dim shortIntCancel As Short = 0
                Dim objSWITCHEvent As New _DvsIndexTabEvents_SwitchEvent(shortIndex, Value, shortIntCancel)
                RaiseEvent Switch(Me, objSWITCHEvent)
                ' A handler sets cancel to a nonzero value to refuse the change. The previous
                ' logical tab is then restored and reselected.
                If objSWITCHEvent.cancel <> 0 Then
                    ' Canel処理
                    _CurrTab = CShort(intSelectedIndex2)
                    Me.SelectedIndex = OldSelectedIndex

                    Exit Property
                End If
                ' The selection below fires Selecting. This flag tells that handler Switch was
                ' already raised, so the same change does not raise it twice.
                _blnSwitchEventEnd = True
                OldSelectedIndex = intCurTab
            End If

            ' Tells the Selecting handler that the change comes from code, so it keeps
            ' focusedControl as captured above instead of resetting it to Me.
            blnCurrTabによる切り替え = True

            ' SelectedIndexは_CurrTabを含むプロパティだが
            ' _CurrTabな無条件に更新すると必ず無視されてしまう
            Me.SelectedIndex = Value
            ' Cleared again in case Selecting did not fire or did not consume the flag, so the
            ' next user-initiated change still raises Switch.
            _blnSwitchEventEnd = False

            blnCurrTabによる切り替え = False

            ' Receives the physical page position, not the logical tab number.
            MoveTabpageControl(intCurTab)
        End Set

        Get
            ' Converts the current physical selection back to a logical tab number when the
            ' manager is in use.
            If IsEnableInvisibleTabPage() Then
                Return CShort(_tabpagemanager.GetCurTabFromSelectedIndex(Me.SelectedIndex))
            Else
                Return CShort(Me.SelectedIndex)
            End If
        End Get
    End Property
    ''' <summary>
    ''' Set by CurrTab to the form's real active control, or to Me when there is none. The Selecting
    ''' handler sets it to Me for user-initiated changes.
    ''' </summary>
    Public focusedControl As Control

    ''' <summary>
    ''' True only while CurrTab is selecting a page, so the Selecting handler can tell a change made
    ''' in code from a user click.
    ''' </summary>
    Private blnCurrTabによる切り替え As Boolean = False

    ''' <summary>
    ''' Property: (TabStyleSettings)
    ''' </summary>
    ''' <remarks></remarks>
    Property Style() As TabStyleSettings
        Set(ByVal Value As TabStyleSettings)
        End Set
        Get
            ' Always reports tsSlanted and ignores assignments.
            Return TabStyleSettings.tsSlanted
        End Get
    End Property

    <DefaultValue(GetType(Integer), "0")>
    Public Property Position() As TabPositionSettings
        Get
            ' Mirrors TabControl.Alignment cast to TabPositionSettings. Assignments are discarded,
            ' so alignment has to be changed through Alignment.
            Return CType(Me.Alignment, TabPositionSettings)
        End Get
        Set(ByVal Value As TabPositionSettings)
        End Set
    End Property

    ''' <summary>
    ''' AutoSwitch, AutoScroll, BoldCurrent, ShowFocusRect, DogEars, MultiRow, New3D and TabPreview
    ''' all accept a value, discard it and return False.
    ''' </summary>
    Property AutoSwitch() As Boolean
        Set(ByVal Value As Boolean)
        End Set
        Get
            Return False
        End Get
    End Property

    Property AutoScroll() As Boolean
        Set(ByVal Value As Boolean)
        End Set
        Get
            Return False
        End Get
    End Property

    Property BoldCurrent() As Boolean
        Set(ByVal Value As Boolean)
        End Set
        Get
            Return False
        End Get
    End Property

    Property ShowFocusRect() As Boolean
        Set(ByVal Value As Boolean)
        End Set
        Get
            Return False
        End Get
    End Property

    ''' <summary>
    ''' Set True by CurrTab after it raises Switch. The Selecting handler clears it and then skips
    ''' its own Switch.
    ''' </summary>
    Private _blnSwitchEventEnd As Boolean = False
    Private _tabsperpage As Short = 0

    ''' <summary>
    ''' Stored and returned only; nothing in this class uses the value to lay out tabs.
    ''' </summary>
    Property TabsPerPage() As Short
        Set(ByVal Value As Short)
            _tabsperpage = Value
        End Set
        Get
            Return _tabsperpage
        End Get
    End Property

    Private _TabOutlineColor As Color = Color.Black

    ''' <summary>
    ''' Stored as a Color and exposed as an OLE integer through a FromOle/ToOle round trip.
    ''' </summary>
    <DefaultValue(GetType(Integer), "0")>
    Property TabOutlineColor() As Integer
        Set(ByVal Value As Integer)
            _TabOutlineColor = ColorTranslator.FromOle(Value)
        End Set
        Get
            Return ColorTranslator.ToOle(_TabOutlineColor)
        End Get
    End Property

    Property DogEars() As Boolean
        Set(ByVal Value As Boolean)
        End Set
        Get
            Return False
        End Get
    End Property

    ''' <summary>
    ''' Text color of the selected tab's header in OnDrawItem. Color.Empty falls back to ControlText
    ''' there, and unselected tabs always use ControlText.
    ''' </summary>
    Private _FrontTabForeColor As Color = Color.Black

    <DefaultValue(GetType(Color), "Black")>
    Property FrontTabForeColor() As Color
        Set(ByVal Value As Color)
            _FrontTabForeColor = Value
        End Set
        Get
            Return _FrontTabForeColor
        End Get
    End Property

    Property MultiRow() As Boolean
        Set(ByVal Value As Boolean)
        End Set
        Get
            Return False
        End Get
    End Property

    Property CaptionStyle() As CapStyleSettings
        Set(ByVal Value As CapStyleSettings)
        End Set
        Get
            ' Always reports csFlat and ignores assignments.
            Return CapStyleSettings.csFlat
        End Get
    End Property
    ''' <summary>
    ''' The raw value last given to TabHeight: 0 means default headers, 1 means collapsed headers,
    ''' and other values are header heights.
    ''' </summary>
    Private _tabheight As Integer = 0

    <DefaultValue(GetType(Integer), "0")>
    Public Property TabHeight As Integer
        Get
            ' Reads 1 while headers are collapsed and 0 when the stored value is 0. Otherwise it
            ' returns the live ItemSize.Height, so after TabHeight = 30 it reads 30.
            If _TabDogEarsHiden Then
                Return 1
            ElseIf _tabheight = 0 Then
                Return _tabheight
            Else
                Return ItemSize.Height
            End If

        End Get
        Set(value As Integer)
            Dim intSaveValue As Integer = _tabheight
            _tabheight = value
            ' Zero or a negative value returns to default headers. The saved size mode and height
            ' are reset first, so restoring collapsed headers falls into the Normal case of
            ' TabDogEarHiden.
            If value <= 0 Then
                ItemSize = Size.Empty
                ' With _tabheight already 0 and the saved mode Normal, TabDogEarHiden(False)
                ' restores ItemSize as (saved width, 24).
                _SizeModeOrigin = System.Windows.Forms.TabSizeMode.Normal
                _TabHeightOrigin = 0
                Me.TabDogEarHiden(False)
                Me.HideTabHeader = False

            Else
                ' A value of exactly 1 collapses the headers. HideTabHeader makes the Selected
                ' handler collapse them again after every tab change.
                If value = 1 Then
                    Me.TabDogEarHiden(True)
                    Me.HideTabHeader = True

                Else
                    Me.TabDogEarHiden(False)
                    ' TabDogEarHiden(False) runs first because it may restore the saved ItemSize.
                    ' This line then applies the new height and keeps the width: from (80, 20),
                    ' TabHeight = 30 gives (80, 30).
                    ItemSize = New Size(ItemSize.Width, value)
                    Me.HideTabHeader = False
                End If
            End If
        End Set
    End Property

    Property New3D() As Boolean
        Set(ByVal Value As Boolean)
        End Set
        Get
            Return False
        End Get
    End Property

    ''' <summary>
    ''' The full pipe-separated caption list. It can hold more entries than there are pages, and it
    ''' stays Nothing until Caption or TabCaption stores a list.
    ''' </summary>
    Protected _Caption As String = Nothing
    ''' <summary>
    ''' False during the first Caption assignment and True afterwards. Only later assignments change
    ''' NumTabs.
    ''' </summary>
    Protected _blnDesinedCaption As Boolean = False
    ''' <summary>
    ''' Property: Caption|(TabCaption(nn)) (Text)
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property Caption As String
        Set(ByVal Value As String)
            '-- 既存コントロールのテキストの拡張
            '   保険として作成
            If Me.Controls.Count > 0 Then
                ' Controls(0) is page 0. Its text is overwritten again by the loop below when
                ' there are enough tabs.
                Me.Controls(0).Text = Value
            End If

            _Caption = Value
            ' Split yields one element for a string without "|": "A|B|C" gives 3 entries and ""
            ' gives 1.
            Dim TabCaptions As String() = Value.Split("|"c)
            Dim intTabCount As Integer = TabCaptions.Count
            If intTabCount > 0 Then

                ' NumTabs follows the entry count, except that a single entry sets it to 0. For
                ' example, "A" gives 1 - 1 = 0, and NumTabs never removes pages.
                If _blnDesinedCaption Then
                    '-- タブ数設定　VB6仕様
                    If intTabCount > 1 Then
                        NumTabs = CShort(intTabCount)
                    Else
                        NumTabs = CShort(intTabCount - 1)
                    End If
                End If

                '-- 設定した値を反映
                If NumTabs >= TabCaptions.Count Then
                    For i As Integer = 0 To TabCaptions.Count - 1
                        Me.TabCaption(CShort(i)) = TabCaptions(i)
                    Next
                End If

                '-- タブページを削減
                If String.IsNullOrEmpty(Value) = False AndAlso TabCaptions.Count < TabCount Then
                    If Me.CurrTab > TabCaptions.Count - 1 Then
                        Me.CurrTab = 0
                    End If

                    If VisibleTabPageManagerEnable Then
                        'VisibleTabPageManagerEnable 時の設計時コントロール追加時に TabPages に残骸が残る件で NullReferenceException となるのを防止
                        For k As Integer = TabCount - 1 To TabCaptions.Count Step -1
                            TabCaption(CShort(k)) = "-"
                        Next
                    Else
                        ' Pages are removed from the last one backwards, so each index k still
                        ' refers to the same page as the loop runs.
                        For k As Integer = TabCount - 1 To TabCaptions.Count Step -1
                            Dim page As TabPage = TabPages(k)
                            TabPages.Remove(page)
                            page.Controls.Clear() 'RaiseControlRemovedEvent で我自身を消す
                            page.Dispose()      'ControlRemoved で自動 dispose されない 
                            page = Nothing
                        Next
                    End If
                End If
            End If

            _blnDesinedCaption = True
        End Set
        Get
            ' Returns the stored list when it has at least as many entries as TabCount. Otherwise
            ' it rebuilds the list from the tabs: with _Caption "A|B" and 3 pages, the result
            ' joins all three page captions.
            Dim TabCaptions As String()

            If _Caption Is Nothing Then
            Else
                TabCaptions = _Caption.Split("|"c)
                If TabCount > TabCaptions.Count Then
                Else
                    Return _Caption
                End If
            End If

            If TabCount > 0 Then
                Dim strCaption As String = ""
                For i As Integer = 0 To TabCount - 1
                    If i = 0 Then
                        strCaption = Me.TabCaption(CShort(i))
                    Else
                        strCaption = strCaption & "|" & Me.TabCaption(CShort(i))
                    End If
                Next
                Return strCaption
            Else
                Return ""
            End If
        End Get
    End Property
    ''' <summary>
    ''' キャプションの更新があったさい、全体キャプションの更新が必要
    ''' </summary>
    ''' <param name="intTabPage">キャプション更新対象のタブページ</param>
    ''' <param name="strNewTabCaption">キャプション更新文字列</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Function GetNewCaption(ByVal intTabPage As Integer, ByVal strNewTabCaption As String) As String
        ' Builds the full caption list after one tab's text has changed. With no stored list
        ' (_Caption is Nothing) it gives "", and the Caption getter reads the tabs' texts.
        Dim strNewCap As String = ""

        ' With the manager on, the count includes pages it holds that are not in TabPages.
        Dim intTabCount As Integer
        If IsEnableInvisibleTabPage() Then
            intTabCount = _tabpagemanager.TabPageCount
        Else
            intTabCount = Me.TabCount
        End If

        If intTabCount > 0 AndAlso _Caption IsNot Nothing Then
            Dim TabCaptions As String()
            TabCaptions = _Caption.Split("|"c)
            ' The tab lies beyond the stored list. If it is still a real tab, the captions of the
            ' missing tabs are appended. For example, "A|B" with 4 tabs and page 3 gives "A|B|"
            ' plus the captions of tabs 2 and 3.
            If TabCaptions.Length - 1 < intTabPage Then
                strNewCap = _Caption
                If intTabPage < intTabCount Then

                    For i As Integer = TabCaptions.Length To intTabCount - 1
                        If IsEnableInvisibleTabPage() Then
                            ' The new text is already on the page when TabCaption calls this
                            ' method, so reading the captions picks it up.
                            strNewCap = strNewCap & "|" & _tabpagemanager.TabCaption(i)
                        Else
                            strNewCap = strNewCap & "|" & Me.TabPages(i).Text
                        End If
                    Next
                Else
                    ' The tab lies beyond both the list and the tab count, so the stored list is
                    ' returned unchanged.
                    Return strNewCap
                End If
            Else
                ' The entry is replaced in place: "A|B|C" with page 1 set to "X" becomes "A|X|C".
                TabCaptions(intTabPage) = strNewTabCaption

                '-- キャプションを再分割
                strNewCap = String.Join("|", TabCaptions)
            End If
            Return strNewCap
        Else
            Return ""
        End If
    End Function

    Public Property TabPreview() As Boolean
        Set(ByVal Value As Boolean)
        End Set
        Get
            Return False
        End Get
    End Property
    Private _BorderStyle As Short

    Public Overloads Property BorderStyle() As Short
        Set(ByVal value As Short)
            ' The value is kept in _BorderStyle; this class does not draw a border from it.
            _BorderStyle = value
        End Set
        Get
        End Get
    End Property

    ''' <summary>
    ''' Property: MousePointer
    ''' </summary>
    ''' <remarks></remarks>
    Public Property MousePointer() As MousePointerSettings
        Set(ByVal pValue As MousePointerSettings)
        End Set
        Get
            ' Always reports mpDefault, and assignments are discarded.
            Return MousePointerSettings.mpDefault
        End Get
    End Property
    Public Property MouseIcon() As Image
        Set(ByVal Value As Image)
        End Set
        Get
            ' Always returns Nothing, and the image given is discarded.
            Return Nothing
        End Get
    End Property

    Public Overloads Property hWnd As IntPtr
        Get
            ' Returns IntPtr.Zero and ignores sets. The control's real window handle remains
            ' available through Control.Handle.
            Return IntPtr.Zero
        End Get
        Set(ByVal Value As IntPtr)

        End Set
    End Property
    Public Property TabCaption(ByVal index As Short) As String
        Set(ByVal Value As String)
            Dim intTabIndex As Integer

            ' The logical tab number is converted to a position in TabPages when the manager is in
            ' use.
            If IsEnableInvisibleTabPage() Then
                intTabIndex = _tabpagemanager.GetTabIndexFromVB6TabIndex(index)
            Else
                intTabIndex = index
            End If

            If Me.TabPages.Count > intTabIndex Then
                ' A negative position sends the caption to _tabpagemanager.TabCaption instead of
                ' to a TabPage.
                If intTabIndex < 0 Then
                    _tabpagemanager.TabCaption(index) = Value
                Else
                    Me.TabPages(intTabIndex).Text = Value
                End If

                If DesignMode = False Then
                    If IsEnableInvisibleTabPage() Then
                        ' A leading "-" is the hide marker: "-Detail" hides the tab at run time,
                        ' and any other text shows it.
                        If Value.StartsWith("-") Then
                            _tabpagemanager.TabVisibleChange(index, False)
                        Else
                            _tabpagemanager.TabVisibleChange(index, True)
                        End If
                    Else
                        ' 以前は作成時に生成されたコントロールを動的に消していた
                        '   （同時に対象は消えていた）
                        ' 初期は表示がされていなかったが、後に表示する事があったため
                        ' その作成時の表示がされていないVB6を再現し、また更にそのコントロールを
                        ' 消していた件については再利用もある為、ホントにそれは正しいのか？
                        ' とおもった

                    End If

                End If
            Else
                ' 複数キャプションだが、個別値の設定はあり得る
            End If

            ' Rebuilds the full list after the page text has changed. An empty result, meaning no
            ' tabs or no stored list, leaves _Caption as it is.
            Dim strNewCap As String = GetNewCaption(index, Value)
            If String.IsNullOrEmpty(strNewCap) Then
                'TabControl に登録されてない場合
            Else
                'キャプションの変化が無ければ、文字列の更新は行わない
                If strNewCap = _Caption Then
                    Return
                Else
                    _Caption = strNewCap
                End If
            End If
        End Set

        Get
            ' Out-of-range indexes read as "" when the manager is off.
            If IsEnableInvisibleTabPage() Then
                Return _tabpagemanager.TabCaption(index)
            ElseIf Me.TabPages.Count > index Then
                Return Me.TabPages(index).Text
            Else
                Return ""
            End If
        End Get
    End Property
    ''' <summary>
    ''' Property: TabEnabled(Index) (Enabled)
    ''' </summary>
    ''' <remarks></remarks>
    Public Property TabEnabled(ByVal index As Integer) As Boolean
        Set(ByVal value As Boolean)
            Dim intTab As Integer

            ' The logical tab number is translated before the range check.
            If IsEnableInvisibleTabPage() Then
                intTab = _tabpagemanager.GetTabIndexFromVB6TabIndex(index)
            Else
                intTab = index
            End If

            If intTab >= 0 AndAlso Me.TabPages.Count > intTab Then
                ' Controls(intTab) is used, which relies on the child order matching the TabPages
                ' order.
                Me.Controls(intTab).Enabled = value
            End If
        End Set
        Get
            Dim intTab As Integer

            If IsEnableInvisibleTabPage() Then
                intTab = _tabpagemanager.GetTabIndexFromVB6TabIndex(index)
            Else
                intTab = index
            End If

            If intTab >= 0 AndAlso Me.TabPages.Count > intTab Then
                Return Me.Controls(intTab).Enabled
            Else
                ' Positions out of range read as False, and assignments to them are ignored.
                Return False
            End If
        End Get
    End Property
    ''' <summary>
    ''' Physical position of the previously selected page. It is written by the Selected handler and
    ''' by CurrTab, and read by Selecting to fill Switch's old tab and to ignore reselecting the
    ''' current page.
    ''' </summary>
    Private _OldSelectedIndex As Integer
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
    Property OldSelectedIndex() As Integer
        Set(ByVal value As Integer)
            _OldSelectedIndex = value
        End Set
        Get
            Return _OldSelectedIndex
        End Get
    End Property

    Private _ToolTipText As String
    Public Property ToolTipText() As String
        Set(ByVal value As String)
            _ToolTipText = value
        End Set
        Get
            Return _ToolTipText
        End Get
    End Property

    ''' <summary>
    ''' Raised by CurrTab and by the Selecting handler with (old tab, new tab, cancel). Handlers
    ''' refuse the change by setting cancel to a nonzero value.
    ''' </summary>
    Public Event Switch As _DvsIndexTabEvents_SwitchEventHandler
    Public Event ClickEvent As EventHandler
    Public Event DblClick As EventHandler
    Public Event KeyDownEvent As _DvsIndexTabEvents_KeyDownEventHandler
    Public Event MouseMoveEvent As _DvsIndexTabEvents_MouseMoveEventHandler
    Public Event MouseUpEvent As _DvsIndexTabEvents_MouseUpEventHandler

    Public SL_TabPages As New Generic.SortedList(Of Integer, TabPage)
    ''' <summary>
    ''' Paints one header: a background fill, optional flat-style edges, then the centered caption,
    ''' rotated for left and right alignment. OnPaint calls it for every tab, and the base class
    ''' calls it in owner-draw modes.
    ''' </summary>
    Protected Overrides Sub OnDrawItem(e As System.Windows.Forms.DrawItemEventArgs)

        MyBase.OnDrawItem(e)

        Dim index As Integer = e.Index

        Dim g1 As System.Drawing.SolidBrush
        Dim g2 As System.Drawing.SolidBrush
        Dim p As System.Drawing.Pen

        Try
            ' Collapsed headers are one pixel high or wide, so nothing is drawn.
            If _TabDogEarsHiden = True OrElse _tabheight = 1 Then
                Exit Sub
            End If

            '-- タブコントローラー使用時
            Dim intTabIndex As Integer
            ' Color lookups use the logical tab number, because _lstTabColor is keyed that way.
            If IsEnableInvisibleTabPage() Then
                intTabIndex = _tabpagemanager.GetCurTabFromSelectedIndex(index)
            Else
                intTabIndex = index
            End If
            Dim bln背景描画 As Boolean = True

            Dim drawPage As TabPage = Me.TabPages(index)

            If drawPage IsNot Nothing Then
                ' Turning off visual-style backgrounds lets the page's own BackColor show instead
                ' of the theme color.
                If drawPage.UseVisualStyleBackColor = True Then drawPage.UseVisualStyleBackColor = False
            End If

            ' The selected tab uses the front colors. Other tabs use their own _lstTabColor entry
            ' or _BackTabColor, always with ControlText for the text.
            If MyBase.SelectedIndex = e.Index Then
                If _FrontTabColor = Color.Empty Then
                    g1 = New System.Drawing.SolidBrush(SystemColors.ButtonFace)
                Else
                    g1 = New System.Drawing.SolidBrush(_FrontTabColor)
                End If

                If _FrontTabForeColor = Color.Empty Then
                    g2 = New System.Drawing.SolidBrush(SystemColors.ControlText)
                Else
                    g2 = New System.Drawing.SolidBrush(_FrontTabForeColor)
                End If
            Else

                If _lstTabColor Is Nothing OrElse _lstTabColor.ContainsKey(intTabIndex) = False Then
                    g1 = New System.Drawing.SolidBrush(_BackTabColor)
                    g2 = New System.Drawing.SolidBrush(SystemColors.ControlText)
                Else
                    g1 = New System.Drawing.SolidBrush(ColorTranslator.FromOle(_lstTabColor(intTabIndex)))
                    g2 = New System.Drawing.SolidBrush(SystemColors.ControlText)
                End If
            End If

            If bln背景描画 Then
                e.Graphics.FillRectangle(g1, e.Bounds)

                ' Flat style outlines every side except the one facing the page. Top alignment
                ' draws the left, right and top edges but skips the bottom one.
                If TabFlatStyle Then
                    p = New System.Drawing.Pen(SystemPens.ActiveBorder.Color)
                    Select Case Alignment
                        Case TabAlignment.Right
                        Case Else
                            e.Graphics.DrawLine(p, e.Bounds.Left, e.Bounds.Top, e.Bounds.Left, e.Bounds.Top + e.Bounds.Height)
                    End Select
                    Select Case Alignment
                        Case TabAlignment.Left
                        Case Else
                            e.Graphics.DrawLine(p, e.Bounds.Left + e.Bounds.Width, e.Bounds.Top, e.Bounds.Left + e.Bounds.Width, e.Bounds.Top + e.Bounds.Height)
                    End Select
                    Select Case Alignment
                        Case TabAlignment.Bottom
                        Case Else
                            e.Graphics.DrawLine(p, e.Bounds.Left, e.Bounds.Top, e.Bounds.Left + e.Bounds.Width, e.Bounds.Top)
                    End Select
                    Select Case Alignment
                        Case TabAlignment.Top
                        Case Else
                            e.Graphics.DrawLine(p, e.Bounds.Left, e.Bounds.Top + e.Bounds.Height, e.Bounds.Left + e.Bounds.Width, e.Bounds.Top + e.Bounds.Height)
                    End Select
                End If

                ' 描画するテキストに関する情報を設定する
                Dim drawFormat As New StringFormat
                Dim drawRect As RectangleF = e.Bounds
                ' 中央揃えにする
                drawFormat.Alignment = StringAlignment.Center
                drawFormat.LineAlignment = StringAlignment.Center
                ' NoWrap and LineLimit keep the caption on a single line, with no partly drawn
                ' second line.
                drawFormat.FormatFlags = drawFormat.FormatFlags Or StringFormatFlags.LineLimit Or StringFormatFlags.NoWrap

                Dim sx, sy As Single
                Select Case Alignment
                    Case TabAlignment.Left
                        ' Rotation happens around the header's center, and the rectangle is
                        ' swapped and centered on the origin. For bounds (0, 100, 20, 80), the
                        ' center is (10, 140) and drawRect becomes (-40, -10, 80, 20).
                        sx = drawRect.X + (drawRect.Width / 2)
                        sy = drawRect.Y + (drawRect.Height / 2)

                        e.Graphics.TranslateTransform(sx, sy) ' 変換の中心を指定
                        e.Graphics.RotateTransform(-90) ' 回転角度を指定

                        drawRect = New RectangleF(-drawRect.Height / 2, -drawRect.Width / 2, drawRect.Height, drawRect.Width)
                    Case TabAlignment.Right
                        sx = drawRect.X + (drawRect.Width / 2)
                        sy = drawRect.Y + (drawRect.Height / 2)

                        e.Graphics.TranslateTransform(sx, sy) ' 変換の中心を指定
                        e.Graphics.RotateTransform(90) ' 回転角度を指定(この場合は 90°)

                        drawRect = New RectangleF(-drawRect.Height / 2, -drawRect.Width / 2, drawRect.Height, drawRect.Width)
                End Select
                e.Graphics.DrawString(Me.TabPages(index).Text, Me.Font, g2, drawRect, drawFormat)
                drawFormat.Dispose()
                ' The transforms are undone in reverse order. OnPaint passes the same Graphics to
                ' each header, so the next tab must be drawn unrotated.
                Select Case Alignment
                    Case TabAlignment.Left
                        e.Graphics.RotateTransform(90)  '元に戻す
                        e.Graphics.TranslateTransform(-sx, -sy)
                    Case TabAlignment.Right
                        e.Graphics.RotateTransform(-90) '元に戻す
                        e.Graphics.TranslateTransform(-sx, -sy)

                End Select

            End If

        Catch ex As Exception
            Throw
        Finally
            ' The brushes and pen stay Nothing when the method returns early for collapsed
            ' headers, so each one is checked before disposing.
            If g1 IsNot Nothing Then
                g1.Dispose()
                g1 = Nothing
            End If

            If g2 IsNot Nothing Then
                g2.Dispose()
                g2 = Nothing
            End If

            If p IsNot Nothing Then
                p.Dispose()
                p = Nothing
            End If
        End Try

    End Sub
    Private _TabFlatStyle As Boolean = False

    <DefaultValue(GetType(Boolean), "False")>
    Public Property TabFlatStyle() As Boolean
        Get
            Return _TabFlatStyle
        End Get
        Set(ByVal value As Boolean)
            ' UserPaint makes OnPaint do the drawing, and double buffering plus ResizeRedraw
            ' prevent flicker. Setting False turns off only UserPaint, not the other two settings.
            _TabFlatStyle = value
            SetStyle(System.Windows.Forms.ControlStyles.UserPaint, value)
            If value = True Then
                DoubleBuffered = True
                Appearance = Windows.Forms.TabAppearance.Normal
                ResizeRedraw = True
            End If
        End Set
    End Property
    ''' <summary>
    ''' True while the headers are collapsed. The origin fields below hold the appearance, size mode
    ''' and item size from before collapsing, and TabDogEarHiden(False) restores them.
    ''' </summary>
    Private _TabDogEarsHiden As Boolean = False
    Private _AppearanceOrigin As TabAppearance = TabAppearance.Normal
    Private _SizeModeOrigin As TabSizeMode = TabSizeMode.Normal

    Private _TabWidthOrigin As Integer = 0
    Private _TabHeightOrigin As Integer = 0
    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        Dim backBrush As Brush
        Try

            ' Drawing is custom only in flat style with a selected page; otherwise the base
            ' painting alone runs.
            If _TabFlatStyle AndAlso Me.SelectedIndex > -1 Then
                Try
                    ' Fill in the background of the control.
                    If Me.BackColor = Color.Transparent Then
                        If Me.Parent IsNot Nothing Then
                            backBrush = New SolidBrush(Me.Parent.BackColor)
                        Else
                            backBrush = New SolidBrush(Me.BackColor)
                        End If
                    Else
                        backBrush = New SolidBrush(Me.BackColor)
                    End If
                    e.Graphics.FillRectangle(backBrush, Me.ClientRectangle)
                Catch ex As Exception
                    Throw
                Finally
                    If backBrush IsNot Nothing Then
                        backBrush.Dispose()
                        backBrush = Nothing
                    End If
                End Try

                ' Without pages there is no page background or header to draw.
                If TabPages.Count = 0 Then
                    Exit Sub
                End If

                ' Draw the background of the page.
                Dim page As TabPage = TabPages(SelectedIndex)

                Dim bounds As Rectangle
                If _TabDogEarsHiden OrElse _tabheight = 1 Then
                    bounds = New Rectangle(page.Bounds.X, page.Bounds.Y, page.Bounds.Width, page.Bounds.Height)
                Else
                    bounds = New Rectangle(page.Bounds.X, page.Bounds.Y, page.Bounds.Width, page.Bounds.Height)
                End If
                TabRenderer.DrawTabPage(e.Graphics, bounds)
                ' Inflating by 2 puts the border just outside the page: page bounds (4, 26, 200,
                ' 100) give a border at (2, 24, 204, 104).
                bounds.Inflate(2, 2)
                ControlPaint.DrawBorder(e.Graphics, bounds, SystemColors.ActiveBorder, ButtonBorderStyle.Solid)

                ' 他の野暮ったい部分を隠すためにペイントしましょう。
                If _TabDogEarsHiden OrElse _tabheight = 1 Then
                Else
                    ' Each header is drawn through OnDrawItem, using the rectangle GetTabRect
                    ' reports for that tab.
                    For i As Integer = 0 To TabPages.Count - 1
                        ' 切断されたタブに対してサイズを取得するGetTabRectを使います
                        page = TabPages(i)
                        Dim textBounds As Rectangle = GetTabRect(i)
                        Dim drawState As TabItemState
                        If Not Me.Enabled Then
                            drawState = TabItemState.Disabled
                        ElseIf Me.SelectedIndex = i Then
                            drawState = TabItemState.Selected
                        Else
                            drawState = TabItemState.Normal
                        End If

                        ' The selected header is enlarged by one or two pixels toward the page so
                        ' that it covers the border line. Bottom and Right also move the rectangle
                        ' back by 2.
                        If Me.SelectedIndex = i Then

                            ' タブにスタイルがあり、ヘッダーが表示されている場合、フォーカスのあるタブは他よりも大きくするので
                            ' テキスト領域も大きくする必要があります。
                            Select Case Alignment
                                Case TabAlignment.Top
                                    textBounds.Height += 1
                                Case TabAlignment.Bottom
                                    textBounds.Y -= 2
                                    textBounds.Height += 2
                                Case TabAlignment.Left
                                    textBounds.Width += 1
                                Case TabAlignment.Right
                                    textBounds.X -= 2
                                    textBounds.Width += 2
                            End Select
                        End If

                        Dim Size As Size
                        Select Case Alignment
                            Case TabAlignment.Left, TabAlignment.Right
                                Size = New System.Drawing.Size(textBounds.Height, textBounds.Width)
                            Case Else
                                Size = textBounds.Size
                        End Select

                        Dim s = page.Text

                        Select Case Alignment
                            Case TabAlignment.Bottom
                                s = ""
                        End Select
                        ' OnDrawItem chooses the selected styling from MyBase.SelectedIndex, not
                        ' from the state argument passed here.
                        OnDrawItem(New DrawItemEventArgs(e.Graphics, page.Font, textBounds, i, CType(drawState, DrawItemState)))
                    Next
                End If
            End If
            ' The base painting, which raises the Paint event, runs after the custom drawing.
            MyBase.OnPaint(e)

        Catch ex As Exception
            ' The method name and message are written to the trace output before the exception is
            ' rethrown.
            Trace.WriteLine(String.Format("[{0}]エラー： {1}", System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message))
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Runs before every page change, whether from a user click or from a selection in code, and
    ''' raises Switch or cancels the change.
    ''' </summary>
    Private Sub VideoSoftIndexTab_Selecting(sender As Object, e As TabControlCancelEventArgs) Handles Me.Selecting
        If Me.DesignMode Then
            Exit Sub
        End If

        Dim OldSelectedIndexShort As Short
        Dim VB6False As Short = 0
        Dim shortindex As Short = CShort(e.TabPageIndex)
        OldSelectedIndexShort = CShort(Me.OldSelectedIndex)
        ' A target of -1, or the page already recorded as previous, needs no Switch.
        If shortindex = -1 Then
            Exit Sub
        ElseIf OldSelectedIndexShort = shortindex Then
            Exit Sub
        End If

        ' Pages whose text starts with "-" cannot be selected.
        If e.TabPage IsNot Nothing AndAlso (e.TabPage.Text = "-" OrElse e.TabPage.Text.StartsWith("-")) Then
            e.Cancel = True '追加
        Else
            Dim OldSelectedIndex1 As Integer = OldSelectedIndexShort
            Dim CurTab1 As Integer

            ' Without a previous selection, the old tab is reported as tab 0 unless _CurrTab
            ' already equals the target. For example, on tab 0 a click on tab 2 gives Switch(0, 2,
            ' 0).
            If IsEnableInvisibleTabPage() Then
                CurTab1 = _tabpagemanager.GetCurTabFromSelectedIndex(shortindex)
                If OldSelectedIndexShort = -1 Then
                    If _CurrTab <> shortindex Then
                        OldSelectedIndex1 = _tabpagemanager.GetCurTabFromSelectedIndex(0)
                    Else
                        OldSelectedIndex1 = _tabpagemanager.GetCurTabFromSelectedIndex(_CurrTab)
                    End If
                Else
                    OldSelectedIndex1 = _tabpagemanager.GetCurTabFromSelectedIndex(OldSelectedIndexShort)
                End If
            Else
                CurTab1 = shortindex
                If OldSelectedIndexShort = -1 Then
                    If _CurrTab <> shortindex Then
                        OldSelectedIndex1 = 0
                    Else
                        OldSelectedIndex1 = _CurrTab
                    End If
                End If
            End If

            Dim objSWITCHEvent As _DvsIndexTabEvents_SwitchEvent
            Dim shortOldSelectedIndex1 As Short = CShort(OldSelectedIndex1)
            Dim shortCurTab1 As Short = CShort(CurTab1)
            Dim objSWITCHEvent2 As New _DvsIndexTabEvents_SwitchEvent(shortOldSelectedIndex1, shortCurTab1, VB6False)
            CurTab1 = shortCurTab1
            OldSelectedIndex1 = shortOldSelectedIndex1
            objSWITCHEvent = objSWITCHEvent2

            Try
                ' Only user-initiated changes reset focusedControl. CurrTab has already stored the
                ' active control.
                If blnCurrTabによる切り替え = False Then
                    focusedControl = Me
                End If

                ' CurrTab has already raised Switch for this change. The flag is consumed so the
                ' next change raises Switch again.
                If _blnSwitchEventEnd Then
                    ' 一律で２度は無し  
                    _blnSwitchEventEnd = False
                Else
                    RaiseEvent Switch(Me, objSWITCHEvent)
                End If
            Catch ex As System.NullReferenceException
                '設計時にエラーが出ないように
                If OldSelectedIndexShort = -1 Then
                    Exit Try
                End If
                Throw
            Catch ex As Exception
                Throw
            End Try

            Try
                ' A nonzero cancel keeps the current page. Otherwise the shared control follows
                ' the new page, and any exception from that move is ignored.
                If objSWITCHEvent.cancel <> VB6False Then
                    e.Cancel = True
                Else
                    Me.MoveTabpageControl(CInt(shortindex))
                End If
            Catch ex As Exception
            End Try

        End If
    End Sub
    ''' <summary>
    ''' Converts the mouse arguments through ControlManager.conv_MouseEvent and passes a
    ''' MouseMoveEvent to ControlManager.汎用メソッド呼び出し under the name "MouseMove". Any failure shows a
    ''' message box instead of propagating.
    ''' </summary>
    Private Sub VideoSoftIndexTab_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Me.MouseMove
        Try
            ' ＰＰにそのままControlを部品化して
            ' パラメータにEventを使っている
            Dim stMouseEvent As ControlManager.stMouseEvent = ControlManager.conv_MouseEvent(e)
            Dim MouseMoveEventArgs As New _DvsIndexTabEvents_MouseMoveEvent(
                                                        stMouseEvent.shortButton,
                                                        stMouseEvent.shortButton,
                                                        e.X,
                                                        e.Y
                                                        )
            Dim objControlManager As New ControlManager
            objControlManager.汎用メソッド呼び出し(Me, "MouseMove", Me, MouseMoveEventArgs)
        Catch ex As Exception
            MessageBox.Show("VideoSoftIndexTab_MouseMove error")
        End Try
    End Sub
    ''' <summary>
    ''' Records the new physical selection once the change is complete. When the headers are meant
    ''' to stay hidden, they are collapsed again after each change.
    ''' </summary>
    Private Sub VideoSoftIndexTab_Selected(ByVal sender As Object, ByVal e As System.Windows.Forms.TabControlEventArgs) Handles Me.Selected
        OldSelectedIndex = Me.SelectedIndex
        If HideTabHeader = True Then
            Me.TabHeight = 1
        End If
    End Sub

    ''' <summary>
    ''' TabHeight=1の時、特定の表示状態にする時にオーナーモードで自分で描画している内容を表示する
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Height_Adjustment()
        ' Grows the control by the current TabHeight: Height 200 becomes 201 with collapsed
        ' headers (TabHeight 1), or 230 with 30-pixel headers.
        Me.Height = Me.Height + Me.TabHeight
    End Sub
    ''' <summary>
    ''' タブの表示状態を消す
    ''' </summary>
    ''' <param name="hiden"></param>
    ''' <remarks></remarks>
    Public Sub TabDogEarHiden(hiden As Boolean)
        ' The original settings are saved only when the headers are not already collapsed. A
        ' second collapse would otherwise overwrite them with the collapsed size.
        If hiden Then
            If Not _TabDogEarsHiden Then
                _AppearanceOrigin = Me.Appearance
                _SizeModeOrigin = Me.SizeMode
                _TabWidthOrigin = Me.ItemSize.Width
                _TabHeightOrigin = Me.ItemSize.Height
            End If
            _TabDogEarsHiden = True
            ' Horizontal tab strips shrink to height 1 and vertical ones to width 1.
            Select Case Me.Alignment
                Case TabAlignment.Top, TabAlignment.Bottom
                    Me.ItemSize = New Size(0, 1)
                Case Else
                    Me.ItemSize = New Size(1, 0)
            End Select
        Else
            If _TabDogEarsHiden Then
                _TabDogEarsHiden = False
                ' After TabHeight was reset to 0, the height comes back as 24 in Normal size mode
                ' and as 0 in the other modes. Otherwise the saved width and height return.
                If _tabheight = 0 Then
                    If _SizeModeOrigin = TabSizeMode.Normal Then
                        Me.ItemSize = New Size(_TabWidthOrigin, 24)
                    Else
                        Me.ItemSize = New Size(_TabWidthOrigin, 0)
                    End If
                Else
                    Me.ItemSize = New Size(_TabWidthOrigin, _TabHeightOrigin)
                End If
                Me.Appearance = _AppearanceOrigin
                Me.SizeMode = _SizeModeOrigin
            End If
        End If
    End Sub
    ''' <summary>
    ''' At run time, once a caption list is stored, each added page is registered with the manager
    ''' and its text is aligned with the matching caption entry.
    ''' </summary>
    Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
        MyBase.OnControlAdded(e)

        If Me.DesignMode Then
            ' コントロールが追加される瞬間に呼ばれるので追加自体は行われているが
            ' 設定されるべき値が読み込まれていない
            ' 設定されるべき値は追加イベントのルーチン出たら即設定される
            Exit Sub
        End If

        ' The page's position among the child controls. With the manager on, it is replaced below
        ' by the manager's own index.
        Dim intTabIndex As Integer = Me.Controls.GetChildIndex(e.Control)
        If String.IsNullOrEmpty(_Caption) Then
            ' __Captionにデフォルト情報無い＝設計時
        Else
            ' 最低限のインターフェイス設置
            ' VisibleTabPageManagerEnableは多様条件（前提的にinclude_invisible）を必要とする
            Dim page As TabPage
            If TypeOf e.Control Is TabPage Then
                page = TryCast(e.Control, TabPage)
            Else
                page = Nothing
            End If

            ' タブからコントロール
            If IsEnableInvisibleTabPage() AndAlso page IsNot Nothing Then
                ' A page the manager does not know yet is numbered after the pages the manager
                ' already holds.
                Dim intIndex As Integer = _tabpagemanager.GetTabIndex(page)
                If intIndex < 0 Then
                    ' 未設定だが、単純に追加される瞬間に追加
                    intTabIndex = _tabpagemanager.TabPageCount
                Else
                    ' 設定済み
                    intTabIndex = intIndex
                End If
            End If

            '_Caption(intTabIndex)が登録されていれば自分を消して
            ' _Captionを使って作り直し
            Dim TabCaptions As String()
            TabCaptions = _Caption.Split("|"c)
            ' A page beyond the caption list keeps its own text and is only registered with the
            ' manager.
            If TabCaptions.Count - 1 < intTabIndex Then
                ' 対象ではない
                ' _Caption => { _Caption , page}

                If _tabpagemanager IsNot Nothing Then
                    _tabpagemanager.AddNewPage(page)
                End If
            Else

                ' タイミングがおかしいケースがあり、想定外の可能性があるが
                ' その場合は動作確認を行えないため、不確定ロジック防護として 
                ' Me.pageがNothing時　今だけ無視
                If page Is Nothing Then
                ElseIf TabCaptions(intTabIndex) = page.Text Then
                    ' 定義された TabPageは.Textに入れられたタイミングが作成タイミングを下回る契機が発生

                    ' 定義されたタブか、__Captionに登録されたタブ番号が
                    ' 描画タイミングで消えてからの復活で発生。
                    If _tabpagemanager IsNot Nothing Then
                        _tabpagemanager.AddNewPage(page)
                    End If
                Else
                    ' キャプションと存在するコントロールが異なれば
                    ' クリア後再登録
                    If _tabpagemanager IsNot Nothing Then
                        'キャプションと存在するコントロールが異なれば
                        '全て取り込む
                        _tabpagemanager.AddNewPage(page)
                    End If
                    ' The stored caption wins over the page's text: with _Caption "A|B|C", a page
                    ' added at index 1 is renamed "B".
                    page.Text = TabCaptions(intTabIndex)

                End If

            End If

        End If
    End Sub
    ''' <summary>
    ''' Turns MoveTabpageControl on. While False, tab changes leave every page's controls where they
    ''' are.
    ''' </summary>
    Protected _AutoSwitchedControlMove As Boolean = False

    <DefaultValue(GetType(Boolean), "False")>
    Public Property AutoSwitchedControlMove() As Boolean
        Get
            Return _AutoSwitchedControlMove
        End Get
        Set(ByVal value As Boolean)
            _AutoSwitchedControlMove = value
        End Set
    End Property

    ''' <summary>
    ''' タブ切り替えが行われタブを跨いでコントロールの移動を行う
    ''' </summary>
    ''' <param name="newTabIndex">移動先のタブページインデックス</param>
    ''' <remarks>
    ''' 移動したコントロールの control.parent は移動したタブページ
    ''' </remarks>
    Protected Overridable Sub MoveTabpageControl(ByVal newTabIndex As Integer)
        If Me.DesignMode Then
            Exit Sub
        End If

        '-- 機能OFF
        If _AutoSwitchedControlMove = False Then
            Exit Sub
        End If

        '-- タブの数を超えたインデックス
        If newTabIndex < 0 OrElse newTabIndex >= Me.TabCount Then
            Exit Sub
        End If

        '-- 移動先のタブページ
        Dim newTabPage As TabPage = Me.TabPages.Item(newTabIndex)

        ' タブページ移動後の移動元となるタブページ
        Dim oldTabPage As TabPage = Nothing

        '-- 移動コントロールが格納されていないとき、追加
        If newTabPage.Controls.Count = 0 Then

            '-- コントロールをもっていないタブを捜す
            If _currentPageControl Is Nothing Then

                If IsEnableInvisibleTabPage() Then
                    For Each tempPage As TabPage In _tabpagemanager.TabPagesAll
                        If tempPage.Controls.Count > 1 Then
                            oldTabPage = Nothing
                        ElseIf tempPage.Controls.Count = 1 Then
                            oldTabPage = tempPage
                        ElseIf oldTabPage IsNot Nothing AndAlso tempPage.Controls.Count = 0 Then
                            '-- 該当あり
                            Exit For
                        End If
                    Next

                    ' タブページの数だけコントロールを持っている
                    If oldTabPage IsNot Nothing Then
                        _currentPageControl = oldTabPage.Controls(0)
                    End If
                Else
                    For Each tempPage As TabPage In Me.TabPages
                        If tempPage.Controls.Count > 1 Then
                            oldTabPage = Nothing
                        ElseIf tempPage.Controls.Count = 1 Then
                            oldTabPage = tempPage
                        ElseIf oldTabPage IsNot Nothing AndAlso tempPage.Controls.Count = 0 Then
                            '-- 該当あり
                            Exit For
                        End If
                    Next

                    ' タブページの数だけコントロールを持っている
                    If oldTabPage IsNot Nothing Then
                        _currentPageControl = oldTabPage.Controls(0)
                    End If
                End If

            Else
                '-- 移動コントロールが確定している場合
                For Each tempPage As TabPage In Me.TabPages
                    If tempPage.Controls.Count = 1 Then

                        '-- 同一コントロールが就いている場合
                        If tempPage.Controls(0) Is _currentPageControl Then
                            oldTabPage = tempPage
                        End If
                    End If
                Next
            End If

            '-- 一連の処理中オーナーがないタブページ
            If _currentPageControl IsNot Nothing AndAlso oldTabPage IsNot Nothing Then
                '-- タブページの移動
                Me.SuspendLayout()
                oldTabPage.SuspendLayout()
                newTabPage.SuspendLayout()

                '-- 関連コントロール消去
                oldTabPage.Controls.Clear()

                '-- 関連コントロール移動
                newTabPage.Controls.Add(_currentPageControl)

                '-- レイアウト再設定
                oldTabPage.ResumeLayout()
                newTabPage.ResumeLayout()
                Me.ResumeLayout()
            Else
                '-- 初回呼出しまで移動先が確定していないので
                '   中止
                Exit Sub
            End If
        End If

    End Sub

    ''' <summary>
    ''' 隠しタブ機能使用時に使える物か記録する
    ''' </summary>
    ''' <returns>
    ''' true:_tabpagemanagerが生成されるので使える
    ''' false:使えないので制御せず</returns>
    ''' <remarks></remarks>
    Private Function IsEnableInvisibleTabPage() As Boolean
        ' Both the flag and an existing manager are required. In design mode the setter never
        ' creates the manager, so this stays False there.
        Return (_VisibleTabPageManagerEnable AndAlso _tabpagemanager IsNot Nothing)
    End Function

    ''' <summary>
    ''' The control that MoveTabpageControl moves between pages. It is chosen on the first move and
    ''' reused afterwards.
    ''' </summary>
    Protected _currentPageControl As Control = Nothing
    Protected _tabpagemanager As TabControlPageManager

    Protected _VisibleTabPageManagerEnable As Boolean = False

    ''' <summary>
    ''' 非表示タブ機能の有効可否モード化
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks>
    ''' 設定しておかないと既存の稼働中のプロジェクトなどでは、対応できる物か確証が
    ''' 無いので既存のスタイル維持の策である(false時）
    ''' 
    ''' 将来的に旧仕様が完全に廃れた後、廃止する事を前提としている
    ''' </remarks>
    Public Property VisibleTabPageManagerEnable As Boolean
        Get
            Return _VisibleTabPageManagerEnable
        End Get

        Set(ByVal value As Boolean)
            ' Only a change of state at run time acts. Turning the feature off shows every page
            ' again, and turning it on creates the manager once and then calls
            ' TabVisibleChangeAll(False).
            If Not Me.DesignMode Then
                If _VisibleTabPageManagerEnable Then
                    If Not value Then
                        '-- 現在の表示制御状態を全解除
                        If _tabpagemanager IsNot Nothing Then
                            '   念のため全てtrueに
                            _tabpagemanager.TabVisibleChangeAll(True)
                        End If
                    End If
                Else
                    If value Then
                        '-- tabpagemanagerを初期化
                        '   初期化時点でcontrolでtrue以外は自動で非表示になる
                        If _tabpagemanager Is Nothing Then
                            _tabpagemanager = New TabControlPageManager(Me)
                        End If

                        '-- tabpagemanagerで保存している非表示タブを非表示リストに保存
                        '   自身は消す
                        _tabpagemanager.TabVisibleChangeAll(False)
                    End If
                End If
            End If

            ' Stored last, because the branches above compare the new value with the previous one.
            _VisibleTabPageManagerEnable = value
        End Set
    End Property

    Protected Overrides Sub Dispose(disposing As Boolean)

        ' The base control is disposed first, then the page manager and the per-tab color list are
        ' released.
        MyBase.Dispose(disposing)

        If _tabpagemanager IsNot Nothing Then
            _tabpagemanager.Dispose()
            _tabpagemanager = Nothing

        End If

        If _lstTabColor IsNot Nothing Then
            _lstTabColor.Clear()
            _lstTabColor = Nothing
        End If

    End Sub
End Class
