' Extends the FarPoint FpSpread grid control with a large set of private backing fields for grid,
' cell type, print, selection and edit settings. The constructor configures control-wide policies
' and prepares a protected standalone sheet and a separate helper spread. Default styling comes
' from SetSheet_DefaultStyle, which the constructor applies to sheetView1 and VisibleChanged
' applies to the active sheet the first time it runs with one. AddFirstSheet adds a sheet only
' when none exists and captures the first sheet's data model for event handling. InitLayout is
' overridden with an empty body.
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread.Model
Imports FarPoint.Win.Spread.Fields
Imports GrapeCity.Spreadsheet.Data
Namespace FPSpreadADO
    Partial Public Class fpSpread
        Inherits FarPoint.Win.Spread.FpSpread
        Public Property 元Form As System.Windows.Forms.ContainerControl
        Private Twip_To_Pixcel As Integer = 15
        Private _VB6_Row As Integer
        Private _VB6_Col As Integer
        Private _VB6_Row2 As Integer
        Private _VB6_Col2 As Integer
        Private Keylog As System.Windows.Forms.KeyEventArgs
        ''' <summary>
        ''' Declared WithEvents so handler methods can subscribe with Handles clauses. AddFirstSheet
        ''' assigns it from the first sheet and does not replace it once set.
        ''' </summary>
        Private WithEvents datamodel As DefaultSheetDataModel
        Private bUpdate As Boolean
        ''' <summary>
        ''' A new instance is created for each control. AddFirstSheet adds it only when a_sheetView1
        ''' is Nothing.
        ''' </summary>
        Public sheetView1 As New FarPoint.Win.Spread.SheetView
        ''' <summary>
        ''' Stays False until VisibleChanged first runs with an active sheet. It decides whether
        ''' that call applies default styling or SS_VisualStyles.
        ''' </summary>
        Dim blnLoaded As Boolean = False
        ''' <summary>
        ''' Entries are appended and never removed here, so each extra call to
        ''' setlstDesignerVisible_False_ColumnIndex adds the same hidden indexes again.
        ''' </summary>
        Dim lstDesignerVisible_False_ColumnIndex As New List(Of Integer)
        Public Property a_sheetView1 As FarPoint.Win.Spread.SheetView
        ''' <summary>
        ''' When True, VisibleChanged resizes every visible row of the active sheet, but only while
        ''' Parent is visible.
        ''' </summary>
        Public Property 行高さ自動調整 As Boolean = False
        ''' <summary>
        ''' Assigned to VisualStyles only on visibility changes after the first styled one.
        ''' </summary>
        Public Property SS_VisualStyles As FarPoint.Win.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Private _Action As ActionConstants
        Private _AllowMultiBlocks As Boolean
        Private _AutoCalc As Boolean
        Private _AutoClipboard As Boolean
        Private _BlockMode As Boolean
        Private _CellBorderColor As Color
        Private _CellBorderStyle As CellBorderStyleConstants
        Private _CellBorderType As Short
        Private _CellType As CellTypeConstants = CellTypeConstants.CellTypeEdit
        Private _blnCellType設定済み As Boolean = False
        Private _ChangeMade As Boolean
        ''' <summary>
        ''' Starts at -1 rather than 0, so the initial value cannot be confused with the first
        ''' zero-based column.
        ''' </summary>
        Private _Col As Integer = -1
        Private _Col2 As Integer
        Private _ColHeaderDisplay As HeaderDisplayConstants
        Private _ColHidden As Boolean
        Private _ColsFrozen As Integer
        Private _DataColCnt As Integer
        Private _DestCol As Integer
        Private _VB6_DestCol As Integer
        Private _DestRow As Integer
        Private _VB6_DestRow As Integer
        Private _DisplayRowHeaders As Boolean
        Private _GrayAreaBackColor As Color
        Private _GridColor As Color
        Private _GridShowHoriz As Boolean
        Private _GridShowVert As Boolean
        Private _GridSolid As Boolean
        Private _hDCPrinter As IntPtr
        Private _LeftCol As Integer
        Private _前回ActiveRow_Index As Integer
        Private _MaxRows As Integer
        Private _MultiSelIndex As Integer
        Private _OperationMode As OperationModeConstants
        Private _PrintAbortMsg As String
        Private _PrintBorder As Boolean
        Private _PrintColHeaders As Boolean
        Private _PrintColor As Boolean
        Private _PrintFooter As String
        Private _PrintGrid As Boolean
        Private _PrintHeader As String
        Private _PrintJobName As String
        Private _PrintMarginBottom As Integer
        Private _PrintMarginLeft As Integer
        Private _PrintMarginRight As Integer
        Private _PrintMarginTop As Integer
        Private _PrintPageEnd As Short
        Private _PrintPageStart As Short
        Private _PrintRowHeaders As Boolean
        Private _PrintShadows As Boolean
        Private _PrintType As PrintTypeConstants
        Private _PrintUseDataMax As Boolean
        Private _Protect As Boolean
        Private _RetainSelBlock As Boolean
        ''' <summary>
        ''' Starts at -1 for the same reason as _Col, keeping it apart from the first zero-based
        ''' row.
        ''' </summary>
        Private _Row As Integer = -1
        Private _Row2 As Integer
        Private _RowHeaderDisplay As HeaderDisplayConstants
        Private _RowsFrozen As Integer
        Private _ScrollBarExtMode As Boolean
        Private _ScrollBars As ScrollBarsConstants
        Private _SelBlockCol As Integer
        Private _SelBlockCol2 As Integer
        Private _SelBlockRow As Integer
        Private _SelBlockRow2 As Integer
        Private _SelectBlockOptions As SelectBlockOptionsConstants
        Private beforeCellRange As FarPoint.Win.Spread.Model.CellRange()
        Private _SelModeSelected As Boolean
        Private _SelText As String
        Private _ShadowColor As Color
        Private _ShadowDark As Color
        Private _ShadowText As Color
        Private _SortBy As SortByConstants
        Private _StartingColNumber As Integer
        Private _ToolTipText As String
        Private _TypeButtonTextColor As Color
        Private _TypeButtonColor As Color
        Private _TypeButtonText As String
        Private _TypeButtonType As TypeButtonTypeConstants
        Private _TypeCheckCenter As Boolean
        Private _TypeComboBoxCount As Short
        Private _TypeComboBoxCurSel As Short
        Private _TypeComboBoxEditable As Boolean
        Private _TypeComboBoxIndex As Short
        Private _TypeComboBoxList As String
        Private _typecomboboxlistInitialized As Boolean = False
        Private _TypeDateFormat As String
        Private _TypeDateCentury As Boolean
        Private _TypeDateMax As String
        Private _TypeDateMin As String
        Private _TypeEditCharCase As TypeEditCharCaseConstants
        Private _TypeEditCharSet As TypeEditCharSetConstants
        Private _TypeEditLen As Integer
        Private _TypeFloatDecimalPlaces As Short
        ''' <summary>
        ''' The float bounds start at plus and minus 9999999.99 instead of the type's zero default.
        ''' </summary>
        Private _TypeFloatMax As Double = 9999999.99
        Private _TypeFloatMin As Double = -9999999.99
        Private _TypeFloatSeparator As Boolean
        Private _TypeIntegerMax As Integer
        Private _TypeIntegerMin As Integer
        Private _TypePicDefaultText As String
        Private _TypePictPicture As Image
        Private _TypeTextShadow As Boolean
        Private _UnitType As UnitTypeConstants
        Private _UserResize As UserResizeConstants
        Private _Value As String
        Private _VirtualMaxRows As Integer
        Private _VirtualOverlap As Integer
        Private _VirtualRows As Integer
        Private _LockColStart As Integer = -1
        Private f As Integer
        Private _Lock As Boolean
        Private _VisibleCols As Integer
        Private _VisibleRows As Integer
        Private _FontBold As Boolean
        Private _PrintOrientation As PrintOrientationConstants
        Private _BackColorStyle As BackColorStyleConstants
        Private _Appearance As AppearanceConstants
        Private _TypeComboBoxMaxDrop As Short
        Private _TypeComboBoxWidth As Short
        Private _TextTip As TextTipConstants
        Private _ScrollBarTrack As ScrollBarTrackConstants
        Private _ClipboardOptions As ClipboardOptionsConstants
        Private _PrintPageOrder As PrintPageOrderConstants
        Private _DataMember As String
        Private _CellNote As String
        Private _TypeCurrencyMin As Double
        Private _TypeCurrencyMax As Double
        Private _TypeCurrencySeparator As String
        Private _TypeCurrencyDecPlaces As Short
        Private _TypeCurrencyShowSep As Boolean
        Private _ScrollBarWidth As Short
        Private _ScrollBarHeight As Short
        Private _ActiveCellHighlightStyle As ActiveCellHighlightStyleConstants
        Private _VB6_BackColor As Integer
        Private _BorderStyle As BorderStyleConstants
        Private _hWnd As IntPtr
        ''' <summary>
        ''' A separate FpSpread instance. The constructor gives it one empty sheet, so Sheets(0) on
        ''' it exists from construction onward.
        ''' </summary>
        Private SS_Value As New FarPoint.Win.Spread.FpSpread
        Private _ColWidth As Double
        Private _RowHeight As Double
        ''' <summary>
        ''' SortedList keeps its integer keys in ascending order and rejects a duplicate key passed
        ''' to Add.
        ''' </summary>
        Private ss_SortInfo As New SortedList(Of Integer, FarPoint.Win.Spread.SortInfo)
        Private _WhatsThisHelpID As String
        Private _MaxTextCellHeight As Double
        Private _TypeVAlign As Integer
        Private _ItemData As Integer
        Public edit_before As String
        Private before_row As Integer = 9999
        Private before_col As Integer = 9999
        Private blnComboSelChange As Boolean = False
        Private blnEditChange As Boolean = False
        Private _e_EditModeStartingEventArgs As FarPoint.Win.Spread.EditModeStartingEventArgs
        Private _e_CellClickEventArgs As FarPoint.Win.Spread.CellClickEventArgs
        Private isByCode As Boolean = False
        Private _blnFocedEditModeOff As Object = False
        Private blnLeaveCell_Cancel As Boolean
        Private _blnCheckBoxCellEditOn As Boolean = False
        ''' <summary>
        ''' Nullable, so Nothing can stand for "no value recorded", separate from True and False.
        ''' </summary>
        Private _blnCheckBoxEditBefore As Boolean? = Nothing
        Private _blnInputMapUpdate As Boolean = False

        ''' <summary>
        ''' Hides the inherited Parent with a property that reads and writes the base value
        ''' directly. The result is the same whichever declared type the caller uses.
        ''' </summary>
        Public Shadows Property Parent As System.Windows.Forms.Control
            Get
                Return MyBase.Parent
            End Get
            Set(value As System.Windows.Forms.Control)
                MyBase.Parent = value
            End Set
        End Property

        ''' <summary>
        ''' The order matters here: policies first, then protection and header unlocking, then
        ''' styling, then the helper spread's sheet.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            Me.TextTipPolicy = FarPoint.Win.Spread.TextTipPolicy.Floating
            Me.ColumnSplitBoxPolicy = FarPoint.Win.Spread.SplitBoxPolicy.Never
            Me.RowSplitBoxPolicy = FarPoint.Win.Spread.SplitBoxPolicy.Never
            Me.ScrollBarTrackPolicy = FarPoint.Win.Spread.ScrollBarTrackPolicy.Both
            ' With Protect True, cells whose style is locked cannot be edited. Unlocking the
            ' header default styles keeps headers outside that restriction.
            sheetView1.Protect = True
            sheetView1.ColumnHeader.DefaultStyle.Locked = False
            sheetView1.RowHeader.DefaultStyle.Locked = False
            ' Besides styling this sheet, the call also sets control-wide Skin, SelectionRenderer,
            ' BorderStyle and BorderCollapse, so those take effect at construction.
            SetSheet_DefaultStyle(sheetView1)
            SS_Value.Sheets.Add(New FarPoint.Win.Spread.SheetView)
        End Sub

        ''' <summary>
        ''' The whole body runs inside a Try with an empty Catch. Any exception, including one from
        ''' reading Parent.Visible, ends the handler silently.
        ''' </summary>
        Public Sub fpSpread_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
            Try
                ' Leaving early here keeps blnLoaded False, so default styling is deferred to a
                ' later visibility change that has an active sheet.
                If Me.ActiveSheet Is Nothing Then Exit Sub
                If blnLoaded Then
                    Me.VisualStyles = SS_VisualStyles
                Else
                    SetSheet_DefaultStyle(Me.ActiveSheet)
                    blnLoaded = True
                End If

                If 行高さ自動調整 AndAlso Parent.Visible Then
                    ' Rows are iterated as Object, so Visible, Height and GetPreferredHeight are
                    ' resolved late-bound at run time.
                    For Each r As Object In ActiveSheet.Rows
                        If r.Visible Then
                            ' Each visible row is set to 90 percent of its preferred height. For
                            ' example, a preferred height of 20 gives a height of 18.
                            r.Height = r.GetPreferredHeight * 0.9
                        End If
                    Next
                End If
            Catch ex As Exception

            End Try
        End Sub
        ''' <summary>
        ''' Scans every column of the active sheet and records the zero-based index of each one that
        ''' is hidden at call time.
        ''' </summary>
        Public Sub setlstDesignerVisible_False_ColumnIndex()
            For i = 0 To Me.ActiveSheet.Columns.Count - 1
                If Me.ActiveSheet.Columns.Get(i).Visible = False Then
                    lstDesignerVisible_False_ColumnIndex.Add(i)
                End If
            Next
        End Sub
        ''' <summary>
        ''' Mixes per-sheet settings with control-wide ones. Calling it for any sheet also resets
        ''' the skin, selection renderer and border settings for the whole control.
        ''' </summary>
        Private Sub SetSheet_DefaultStyle(sheet As FarPoint.Win.Spread.SheetView)
            ' The skin is applied first, so the header, corner and gray-area colors assigned below
            ' take precedence over any colors it sets.
            Me.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Default

            sheet.ColumnHeader.DefaultStyle.BackColor = SystemColors.ButtonFace
            sheet.RowHeader.DefaultStyle.BackColor = SystemColors.ButtonFace
            sheet.SheetCorner.DefaultStyle.BackColor = SystemColors.ButtonFace
            ' Unlocked so that sheet protection does not apply to the corner cell.
            sheet.SheetCorner.DefaultStyle.Locked = False


            sheet.GrayAreaBackColor = Color.LightGray

            sheet.ColumnHeader.AutoText = FarPoint.Win.Spread.HeaderAutoText.Blank
            ' SelectionRenderer style makes the control's SelectionRenderer draw selections. That
            ' renderer is replaced on the next line.
            sheet.SelectionStyle = FarPoint.Win.Spread.SelectionStyles.SelectionRenderer

            Me.SelectionRenderer = New CustomRenderer(Me)

            BorderStyle = BorderStyleConstants.BorderStyleFixedSingle

            Me.BorderCollapse = FarPoint.Win.Spread.BorderCollapse.Separate

            ' The guards test counts on the first sheet in Sheets, while styles are read from and
            ' written to the sheet passed in. With no sheets, the header renderers are left
            ' untouched.
            If Sheets.Count > 0 Then
                If Sheets(0).ColumnCount > 0 Then
                    Dim style0 As New FarPoint.Win.Spread.StyleInfo
                    ' Reads the composite style of header cell (0, 0). Its renderer, with word
                    ' wrap turned off, becomes the default renderer for all column headers.
                    sheet.Models.ColumnHeaderStyle.GetCompositeInfo(0, 0, 0, style0)
                    Dim columnHeaderRenderer = style0.Renderer
                    If columnHeaderRenderer IsNot Nothing Then
                        Dim r = TryCast(columnHeaderRenderer, FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer)
                        If r IsNot Nothing Then
                            r.WordWrap = False
                            sheet.ColumnHeader.DefaultStyle.Renderer = r
                        End If
                    Else
                        Dim r As New FarPoint.Win.Spread.CellType.TextCellType
                        r.WordWrap = False
                        sheet.ColumnHeader.DefaultStyle.Renderer = r
                    End If
                End If
                If Sheets(0).RowCount > 0 Then
                    Dim style1 As New FarPoint.Win.Spread.StyleInfo
                    sheet.Models.RowHeaderStyle.GetCompositeInfo(0, 0, 0, style1)
                    Dim rowHeaderRenderer = style1.Renderer
                    If rowHeaderRenderer IsNot Nothing Then
                        ' A renderer of any other type fails the TryCast and is left as it is.
                        Dim r = TryCast(rowHeaderRenderer, FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer)
                        If r IsNot Nothing Then
                            r.WordWrap = False
                            sheet.RowHeader.DefaultStyle.Renderer = r
                        End If
                    End If

                End If

            End If
        End Sub
        ''' <summary>
        ''' SetupViewportメソッド内で、位置設定が行われているため、オーバーライドして機能を削る。
        ''' </summary>
        Protected Overrides Sub InitLayout()

        End Sub
        ''' <summary>
        ''' シート無ければ追加する。
        ''' </summary>
        Private Sub AddFirstSheet()
            ' a_sheetView1 takes precedence over sheetView1, and nothing is added when a sheet
            ' already exists.
            If Sheets.Count < 1 Then
                If a_sheetView1 Is Nothing Then
                    Sheets.Add(sheetView1)
                Else
                    Sheets.Add(a_sheetView1)
                End If
            End If

            If Sheets.Count > 0 Then
                If datamodel Is Nothing Then
                    ' CType throws an InvalidCastException if the first sheet's data model is not
                    ' a DefaultSheetDataModel.
                    datamodel = CType(Sheets(0).Models.Data, FarPoint.Win.Spread.Model.DefaultSheetDataModel)
                End If
            End If

        End Sub
        ''' <summary>
        ''' Calls Control.Focus and discards its Boolean result, so callers cannot tell whether
        ''' focus was actually taken.
        ''' </summary>
        Public Shadows Sub SetFocus()
            Focus()
        End Sub
    End Class
End Namespace
