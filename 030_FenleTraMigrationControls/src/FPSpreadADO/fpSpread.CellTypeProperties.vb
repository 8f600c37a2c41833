' Provides cell-level properties on the fpSpread subclass and maps them onto the first sheet's
' FarPoint cell types, alignments, lock flags, notes and column visibility. Most properties act on
' a target chosen by the shared position fields _Row and _Col, plus _Row2 and _Col2 in block mode,
' so callers must set the position before reading or writing. A negative row means the whole
' column and a negative column means the whole row. Private helpers turn that position into a cell
' type, an alignment or a concrete cell, and a cell with no type of its own falls back to its
' column's type. Many of the other properties only keep their value in a backing field.
Option Explicit On
Option Strict On

Imports FarPoint.Win
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports System.ComponentModel

Namespace FPSpreadADO
Partial Public Class fpSpread
    Inherits FarPoint.Win.Spread.FpSpread

#Region "Cell 固有プロパティ(Obsolete)"
    Public Property TypeDateFormat() As String
      Get
        ' The getter returns the UserDefinedFormat of the date cell type at the current position
        ' when there is one. Otherwise it falls back to the last value stored in _TypeDateFormat,
        ' which happens when the column is out of range or the cell is not a date cell.
        If _Col >= 0 And MyBase.Sheets(0).Columns.Count > _Col Then
          Dim NeedSetColumn As Boolean = False
          Dim dateCellType As DateTimeCellType = getDateTimeCellTypeCurrent(NeedSetColumn, _Row, _Col)
          If dateCellType IsNot Nothing Then
            Return dateCellType.UserDefinedFormat
          End If
        End If
        Return _TypeDateFormat
      End Get
      Set(ByVal Value As String)
        If _Col >= 0 And MyBase.Sheets(0).Columns.Count > _Col Then
          Dim NeedSetColumn As Boolean = False
          ' getDateTimeCellTypeCurrent also fills NeedSetColumn. That flag decides whether the
          ' changed type is written back to the whole column or only to the cell at _Row, _Col.
          Dim dateCellType As DateTimeCellType = getDateTimeCellTypeCurrent(NeedSetColumn, _Row, _Col)
          If dateCellType IsNot Nothing Then
            ' The backing field is updated only when a date cell type exists. Assigning a format
            ' to a non-date cell leaves both the sheet and _TypeDateFormat unchanged.
            _TypeDateFormat = Value
            ' The format is switched to UserDefined first, because UserDefinedFormat only takes
            ' effect under that mode.
            dateCellType.DateTimeFormat = FarPoint.Win.Spread.CellType.DateTimeFormat.UserDefined
            dateCellType.UserDefinedFormat = Value
            If NeedSetColumn Then
              MyBase.Sheets(0).Columns(_Col).CellType = dateCellType
            Else
              MyBase.Sheets(0).Cells(_Row, _Col).CellType = dateCellType
            End If
          End If
        End If
      End Set
    End Property

    Public Property TypeDateCentury() As Boolean
      Get
        Return _TypeDateCentury
      End Get
      Set(ByVal Value As Boolean)
        _TypeDateCentury = Value
      End Set
    End Property

    Public Property TypeDateMax() As String
      Get
        Return _TypeDateMax
      End Get
      Set(ByVal Value As String)
        _TypeDateMax = Value
      End Set
    End Property

    Public Property TypeDateMin() As String
      Get
        Return _TypeDateMin
      End Get
      Set(ByVal Value As String)
        _TypeDateMin = Value
      End Set
    End Property

    Public Property TypeEditCharCase() As TypeEditCharCaseConstants
      Get
        Return _TypeEditCharCase
      End Get
      Set(ByVal Value As TypeEditCharCaseConstants)
        _TypeEditCharCase = Value
      End Set
    End Property

    Public Property TypeEditCharSet() As TypeEditCharSetConstants
      Get
        Return _TypeEditCharSet
      End Get
      Set(ByVal Value As TypeEditCharSetConstants)
        _TypeEditCharSet = Value
      End Set
    End Property

    Public Property TypeEditLen() As Integer
      Get
        Return _TypeEditLen
      End Get
      Set(ByVal Value As Integer)
        _TypeEditLen = Value
      End Set
    End Property

    Public Property TypeEditMultiLine() As Boolean
      Get
        ' Only the column's own cell type is consulted here, even when _Row points at a single
        ' cell. When the column is out of range or not a text column, the getter returns Nothing,
        ' which a Boolean reads as False.
        If _Col >= 0 AndAlso MyBase.Sheets(0).Columns.Count > _Col Then
          Dim VisualBasic6TextCellType As TextCellType = TryCast(MyBase.Sheets(0).Columns.Get(_Col).CellType, TextCellType)
          If VisualBasic6TextCellType IsNot Nothing Then
            Return VisualBasic6TextCellType.Multiline
          End If
        End If
        Return Nothing
      End Get
      Set(ByVal Value As Boolean)
        If _Col >= 0 AndAlso MyBase.Sheets(0).Columns.Count > _Col Then
          Dim VisualBasic6TextCellType As TextCellType = TryCast(MyBase.Sheets(0).Columns.Get(_Col).CellType, TextCellType)
          If VisualBasic6TextCellType IsNot Nothing Then
            ' Multiline and WordWrap are always set together. The type is then assigned back to
            ' the column so the change reaches every cell that uses it.
            VisualBasic6TextCellType.Multiline = Value
            VisualBasic6TextCellType.WordWrap = Value
            MyBase.Sheets(0).Columns.Get(_Col).CellType = VisualBasic6TextCellType
          End If
        End If
      End Set
    End Property

    <System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public Property TypeFloatDecimalPlaces() As Short
      Get
        Return _TypeFloatDecimalPlaces
      End Get
      Set(ByVal Value As Short)
        ' The backing field is stored even when no number cell is found, so the getter returns the
        ' last assigned value and not the sheet's current setting.
        _TypeFloatDecimalPlaces = Value
        Dim int取得用Col As Integer
        Dim int取得用Row As Integer
        ' セル位置指定 maps negative indexes to 0. Setting this while _Col is -1 on row 4 therefore
        ' targets the cell type at row 4, column 0. The setter does nothing when the row or column
        ' lies beyond the sheet.
        If セル位置指定(int取得用Row, int取得用Col) Then
          Dim ct As ICellType

          If int取得用Row <= -1 Then
            '列にセットされたタイプを取得
            ct = MyBase.Sheets(0).Columns(int取得用Col).CellType
          Else
            'セルの位置が指定されている
            '列にセットされたタイプを取得
            ct = MyBase.Sheets(0).Cells(int取得用Row, int取得用Col).CellType
            ' A cell with no type of its own inherits its column's type, so the column's
            ' NumberCellType is the one that gets changed.
            If ct Is Nothing Then
              ct = MyBase.Sheets(0).Columns(int取得用Col).CellType
            End If
          End If
          If TypeOf ct Is NumberCellType Then
            ' The NumberCellType instance is changed in place. Any other cell or column that
            ' shares the same instance sees the new decimal places too.
            DirectCast(ct, NumberCellType).DecimalPlaces = CInt(Value)
          End If
        End If
      End Set
    End Property
    <System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public Property TypeFloatMax() As Double
      Get
        Return _TypeFloatMax
      End Get
      Set(ByVal Value As Double)
        ' This uses the same lookup as TypeFloatDecimalPlaces. The field is always stored, and
        ' only a NumberCellType at the mapped position receives the new MaximumValue.
        _TypeFloatMax = Value
        Dim int取得用Col As Integer
        Dim int取得用Row As Integer
        If セル位置指定(int取得用Row, int取得用Col) Then
          Dim ct As ICellType

          If int取得用Row <= -1 Then
            '列にセットされたタイプを取得
            ct = MyBase.Sheets(0).Columns(int取得用Col).CellType
          Else
            'セルの位置が指定されている
            '列にセットされたタイプを取得
            ct = MyBase.Sheets(0).Cells(int取得用Row, int取得用Col).CellType
            If ct Is Nothing Then
              ct = MyBase.Sheets(0).Columns(int取得用Col).CellType
            End If
          End If
          If TypeOf ct Is NumberCellType Then
            DirectCast(ct, NumberCellType).MaximumValue = Value
          End If
        End If
      End Set
    End Property
    <System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public Property TypeFloatMin() As Double
      Get
        Return _TypeFloatMin
      End Get
      Set(ByVal Value As Double)
        ' This uses the same lookup as TypeFloatMax, but the value goes to MinimumValue. No check
        ' is made against the current maximum.
        _TypeFloatMin = Value
        Dim int取得用Col As Integer
        Dim int取得用Row As Integer
        If セル位置指定(int取得用Row, int取得用Col) Then
          Dim ct As ICellType

          If int取得用Row <= -1 Then
            '列にセットされたタイプを取得
            ct = MyBase.Sheets(0).Columns(int取得用Col).CellType
          Else
            'セルの位置が指定されている
            '列にセットされたタイプを取得
            ct = MyBase.Sheets(0).Cells(int取得用Row, int取得用Col).CellType
            If ct Is Nothing Then
              ct = MyBase.Sheets(0).Columns(int取得用Col).CellType
            End If
          End If
          If TypeOf ct Is NumberCellType Then
            DirectCast(ct, NumberCellType).MinimumValue = Value
          End If
        End If
      End Set
    End Property

    <System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public Property TypeFloatSeparator() As Boolean
      Get
        Return _TypeFloatSeparator
      End Get
      Set(ByVal Value As Boolean)
        ' ShowSeparator switches the thousands separator of a NumberCellType. Other cell types at
        ' the position are left untouched, and only the field is kept.
        _TypeFloatSeparator = Value
        Dim int取得用Col As Integer
        Dim int取得用Row As Integer
        If セル位置指定(int取得用Row, int取得用Col) Then
          Dim ct As ICellType

          If int取得用Row <= -1 Then
            '列にセットされたタイプを取得
            ct = MyBase.Sheets(0).Columns(int取得用Col).CellType
          Else
            'セルの位置が指定されている
            '列にセットされたタイプを取得
            ct = MyBase.Sheets(0).Cells(int取得用Row, int取得用Col).CellType
            If ct Is Nothing Then
              ct = MyBase.Sheets(0).Columns(int取得用Col).CellType
            End If
          End If
          If TypeOf ct Is NumberCellType Then
            DirectCast(ct, NumberCellType).ShowSeparator = Value
          End If
        End If
      End Set
    End Property

    Public Shadows Property TypeHAlign() As TypeHAlignConstants
      Get
        ' The getter chooses its source the same way the setter does: column when _Row is
        ' negative, row when _Col is negative, otherwise the single cell. An out-of-range index
        ' skips the read, and fa keeps the enum's zero value.
        Dim result As TypeHAlignConstants
        Dim fa As CellHorizontalAlignment
        If _Row <= -1 Then
          If MyBase.Sheets(0).ColumnCount > _Col Then
            fa = MyBase.ActiveSheet.Columns(_Col).HorizontalAlignment
          End If
        ElseIf _Col <= -1 Then
          If MyBase.Sheets(0).RowCount > _Row Then
            fa = MyBase.ActiveSheet.Rows(_Row).HorizontalAlignment
          End If
        ElseIf MyBase.Sheets(0).ColumnCount > _Col And _
                    MyBase.Sheets(0).RowCount > _Row Then
          fa = MyBase.ActiveSheet.Cells(_Row, _Col).HorizontalAlignment
        End If
        ' Alignments other than Left, Right and Center, such as General, leave result at its
        ' default zero value of TypeHAlignConstants.
        Select Case fa
          Case CellHorizontalAlignment.Left
            result = TypeHAlignConstants.TypeHAlignLeft
          Case CellHorizontalAlignment.Right
            result = TypeHAlignConstants.TypeHAlignRight
          Case CellHorizontalAlignment.Center
            result = TypeHAlignConstants.TypeHAlignCenter
        End Select
        Return result
      End Get
      Set(ByVal value As TypeHAlignConstants)
      'RowとColプロパティ同様に、
      If _Row <= -1 Then
        '列が指定されている(レコードセレクタ)
        If MyBase.Sheets(0).ColumnCount > _Col Then
          '2008/06/24 mod-sta
          Select Case value
            ' Only the three named constants are translated. Any other value falls into Case Else
            ' and leaves the current alignment as it is.
            Case TypeHAlignConstants.TypeHAlignLeft
              MyBase.ActiveSheet.Columns(_Col).HorizontalAlignment = CellHorizontalAlignment.Left
            Case TypeHAlignConstants.TypeHAlignRight
              MyBase.ActiveSheet.Columns(_Col).HorizontalAlignment = CellHorizontalAlignment.Right
            Case TypeHAlignConstants.TypeHAlignCenter
              MyBase.ActiveSheet.Columns(_Col).HorizontalAlignment = CellHorizontalAlignment.Center
            Case Else
          End Select
        End If

        '行が指定されている(列セレクタ)
      ElseIf _Col <= -1 Then
        If MyBase.Sheets(0).RowCount > _Row Then
          '2008/06/24 mod ｓｔａ
          Select Case value
            Case TypeHAlignConstants.TypeHAlignLeft
              MyBase.ActiveSheet.Rows(_Row).HorizontalAlignment = CellHorizontalAlignment.Left
            Case TypeHAlignConstants.TypeHAlignRight
              MyBase.ActiveSheet.Rows(_Row).HorizontalAlignment = CellHorizontalAlignment.Right
            Case TypeHAlignConstants.TypeHAlignCenter
              MyBase.ActiveSheet.Rows(_Row).HorizontalAlignment = CellHorizontalAlignment.Center
            Case Else
          End Select
        End If

        'セルが指定されている
      Else
        '複数選択モードのときは、すべてのセルの値を変更する
        If _BlockMode Then

            '2008/06/24 mod-sta 
            If MyBase.ActiveSheet.ColumnCount > _Col AndAlso _
            MyBase.ActiveSheet.RowCount > _Row AndAlso _
            MyBase.ActiveSheet.ColumnCount > _Col2 AndAlso _
            MyBase.ActiveSheet.RowCount > _Row2 Then
              ' In block mode one call aligns the whole rectangle from _Row, _Col to _Row2, _Col2.
              ' For example, _Row=1, _Col=2, _Row2=3, _Col2=4 covers 3 rows by 3 columns, but only
              ' when all four bounds lie inside the active sheet.
              Select Case value
                Case TypeHAlignConstants.TypeHAlignLeft
                  MyBase.ActiveSheet.Cells(_Row, _Col, _Row2, _Col2).HorizontalAlignment = CellHorizontalAlignment.Left
                Case TypeHAlignConstants.TypeHAlignRight
                  MyBase.ActiveSheet.Cells(_Row, _Col, _Row2, _Col2).HorizontalAlignment = CellHorizontalAlignment.Right
                Case TypeHAlignConstants.TypeHAlignCenter
                  MyBase.ActiveSheet.Cells(_Row, _Col, _Row2, _Col2).HorizontalAlignment = CellHorizontalAlignment.Center
                Case Else
              End Select
            End If

            '単セルモード
          Else
          ' Single-cell mode checks the bounds on Sheets(0) but writes to ActiveSheet. Both refer
          ' to the same sheet whenever the first sheet is the active one.
          If MyBase.Sheets(0).ColumnCount > _Col And MyBase.Sheets(0).RowCount > _Row Then
            '2008/06/24 mod-sta
            Select Case value
              Case TypeHAlignConstants.TypeHAlignLeft
                MyBase.ActiveSheet.Cells(_Row, _Col).HorizontalAlignment = CellHorizontalAlignment.Left
              Case TypeHAlignConstants.TypeHAlignRight
                MyBase.ActiveSheet.Cells(_Row, _Col).HorizontalAlignment = CellHorizontalAlignment.Right
              Case TypeHAlignConstants.TypeHAlignCenter
                MyBase.ActiveSheet.Cells(_Row, _Col).HorizontalAlignment = CellHorizontalAlignment.Center
              Case Else
            End Select
          End If
        End If
      End If

      End Set
    End Property

    Public Property TypeIntegerMax() As Integer
      Get
        Return _TypeIntegerMax
      End Get
      Set(ByVal Value As Integer)
        _TypeIntegerMax = Value
      End Set
    End Property

    Public Property TypeIntegerMin() As Integer
      Get
        Return _TypeIntegerMin
      End Get
      Set(ByVal Value As Integer)
        _TypeIntegerMin = Value
      End Set
    End Property

    Public Property TypePicDefaultText() As String
      Get
        Return _TypePicDefaultText
      End Get
      Set(ByVal Value As String)
        _TypePicDefaultText = Value
      End Set
    End Property

    ''' <summary>
    ''' Reading the mask looks at the column's type when _Row is negative and at the cell's own type
    ''' otherwise. It returns Nothing when that type is not a MaskCellType, and in the cell case
    ''' there is no fallback to the column.
    ''' </summary>
    Public Property TypePicMask() As String
      Get
        Dim ct As MaskCellType

        If _Row <= -1 Then
          ct = TryCast(MyBase.Sheets(0).Columns(_Col).CellType, MaskCellType)
        Else
          ct = TryCast(MyBase.Sheets(0).Cells(_Row, _Col).CellType, MaskCellType)
        End If
        If ct IsNot Nothing Then
          Return ct.Mask
        End If
        Return Nothing
      End Get
      Set(ByVal Value As String)
        Dim ct As MaskCellType
        If _Row <= -1 Then
          ct = TryCast(MyBase.Sheets(0).Columns(_Col).CellType, MaskCellType)
        Else
          ct = TryCast(MyBase.Sheets(0).Cells(_Row, _Col).CellType, MaskCellType)
        End If
        If ct IsNot Nothing Then
          ' Every '9' digit placeholder is turned into '#' before the mask is stored. For example,
          ' "999-9999" becomes "###-####".
          Value = Value.Replace("9", "#")
          ct.Mask = Value
        End If
      End Set
    End Property

    Public Property TypePictCenter() As Boolean
        Get
            ' The getter returns True only when the position holds an ImageCellType and both its
            ' horizontal and vertical alignment are Center.
            If TypeOf getCelltype_Row_Col() Is ImageCellType AndAlso _
                (getHorizontalAlignment() = CellHorizontalAlignment.Center And _
                  getVerticalAlignment() = CellVerticalAlignment.Center) Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(ByVal Value As Boolean)
            ' At design time nothing is changed. At run time a non-image type at the position is
            ' also left alone.
            If Not DesignMode Then
                Dim wType As ICellType = getCelltype_Row_Col()
                If TypeOf wType Is ImageCellType Then
                    Dim pictureCelltype As ImageCellType = DirectCast(wType, ImageCellType)
                    If Value Then
                        Call setHorizontalAlignment(CellHorizontalAlignment.Center)
                        Call setVerticalAlignment(CellVerticalAlignment.Center)
                    Else
                        ' Turning centering off restores General alignment on both axes, not
                        ' whatever alignment was there before centering.
                        Call setHorizontalAlignment(CellHorizontalAlignment.General)
                        Call setVerticalAlignment(CellVerticalAlignment.General)
                    End If
                End If
            End If
        End Set
    End Property

    <System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public Property TypePictPicture() As System.Drawing.Image
      Get
        Dim pictureItem As System.Drawing.Image
        Dim int取得用Col As Integer
        Dim int取得用Row As Integer
        ' The image is read from the cell's Value at the mapped position. Any value that is not an
        ' Image, including a path string, gives Nothing.
        If セル位置指定(int取得用Row, int取得用Col) Then
          pictureItem = TryCast(MyBase.Sheets(0).Cells(int取得用Row, int取得用Col).Value, System.Drawing.Image) '個々の画像
          Return pictureItem
        End If
        Return Nothing
      End Get
      Set(ByVal Value As System.Drawing.Image)

        '2008/06/18 mod-7.2.2
        Dim int取得用Col As Integer
        Dim int取得用Row As Integer

        ' Assigning Nothing clears the cell only when it currently holds an Image, so a non-image
        ' value such as text stays in place.
        If Value Is Nothing Then
          If セル位置指定(int取得用Row, int取得用Col) Then
            Dim pictureItem As System.Drawing.Image = TryCast(MyBase.Sheets(0).Cells(int取得用Row, int取得用Col).Value, System.Drawing.Image) '個々の画像
            If pictureItem IsNot Nothing Then
              MyBase.Sheets(0).Cells(int取得用Row, int取得用Col).Value = Nothing
            End If
          End If
        Else
          'TypePictPicture=にUncが渡ってくるパターンがある。
          CellType = CellTypeConstants.CellTypePicture
          TypePictStretch = True  'Spread5にしたとき追加
          If セル位置指定(int取得用Row, int取得用Col) Then
            '値としてImageを設定している場合
            If MyBase.Sheets(0).Cells(int取得用Row, int取得用Col).Value Is Nothing = False Then
              ' The previous cell value is kept in the new image's Tag. A Bitmap passes on its own
              ' Tag, and any other value, such as a path string, becomes the Tag itself. Code that
              ' reads the Tag later can still find the earlier reference.
              If TypeOf MyBase.Sheets(0).Cells(int取得用Row, int取得用Col).Value Is System.Drawing.Bitmap Then
                Dim bp As System.Drawing.Bitmap = DirectCast(MyBase.Sheets(0).Cells(int取得用Row, int取得用Col).Value, System.Drawing.Bitmap)
                Value.Tag = bp.Tag
              Else
                Value.Tag = MyBase.Sheets(0).Cells(int取得用Row, int取得用Col).Value
              End If
            End If

            MyBase.Sheets(0).Cells(int取得用Row, int取得用Col).Value = Value
          End If
        End If
        ' The field is updated in both branches, including when Value is Nothing or the position
        ' is out of range.
        _TypePictPicture = Value
      '2008/06/18 mod-end
      End Set
    End Property

    ''' <summary>
    ''' Converts the shared _Row, _Col position into concrete indexes and replaces any negative
    ''' index with 0. For example, with 10 rows and 5 columns, _Row=-1 and _Col=3 give (0, 3) and
    ''' True. _Col=5 returns False and leaves the ByRef arguments unset.
    ''' </summary>
    Private Function セル位置指定(ByRef int取得用Row As Integer, ByRef int取得用Col As Integer) As Boolean

      If MyBase.Sheets(0).Rows.Count > _Row And MyBase.Sheets(0).Columns.Count > _Col Then

        '行・列指定
        If _Row <= -1 Then
          If _Col <= -1 Then
            int取得用Row = 0
            int取得用Col = 0
          Else
            int取得用Row = 0
            int取得用Col = _Col
          End If
        Else
          If _Col <= -1 Then
            int取得用Row = _Row
            int取得用Col = 0
          Else
            int取得用Row = _Row
            int取得用Col = _Col
          End If
        End If
        Return True
      End If
      Return False

    End Function

    ''' <summary>
    ''' Resolves the ICellType for the current position. A negative _Row gives the column's type, a
    ''' negative _Col gives the row's type, and a cell gives its own type or, when it has none, its
    ''' column's type. Callers treat Nothing as "no type set".
    ''' </summary>
    Private Function getCelltype_Row_Col() As ICellType

      If _Row <= -1 Then
        '列にセットされたタイプを取得
        getCelltype_Row_Col = MyBase.Sheets(0).Columns(_Col).CellType
      Else
        If _Col <= -1 Then
          getCelltype_Row_Col = MyBase.Sheets(0).Rows(_Row).CellType
        Else
          'セルの位置が指定されている
          'セル先にICellTypeがセットされているかをチェック
          getCelltype_Row_Col = MyBase.ActiveSheet.Cells(_Row, _Col).CellType
          If getCelltype_Row_Col Is Nothing Then
            '列にセットされたタイプを取得
            getCelltype_Row_Col = MyBase.Sheets(0).Columns(_Col).CellType
          End If
        End If
      End If

    End Function
    ''' <summary>
    ''' This is the write counterpart of getCelltype_Row_Col with the same column, row and cell
    ''' branching, except that a cell is written directly with no column fallback. The Boolean
    ''' result is always True.
    ''' </summary>
    Private Function setCelltype_Row_Col(ByVal wType As ICellType) As Boolean

      If _Row <= -1 Then
        '列にセットされたタイプを取得
        MyBase.Sheets(0).Columns(_Col).CellType = wType
      Else
        If _Col <= -1 Then
          MyBase.Sheets(0).Rows(_Row).CellType = wType
        Else
          'セルの位置が指定されている
          MyBase.ActiveSheet.Cells(_Row, _Col).CellType = wType
        End If
      End If

      Return True
    End Function
    ''' <summary>
    ''' Returns the column's own type, ignoring _Row, or Nothing when _Col is negative.
    ''' </summary>
    Private Function getCelltype_Col() As ICellType

      If _Col >= 0 Then
        Return MyBase.Sheets(0).Columns(_Col).CellType
      End If
      Return Nothing

    End Function
    ''' <summary>
    ''' Reads the alignment using the same column, row and cell precedence as getCelltype_Row_Col.
    ''' TypePictCenter uses it together with getVerticalAlignment.
    ''' </summary>
    Private Function getHorizontalAlignment() As CellHorizontalAlignment

      If _Row <= -1 Then
        Return MyBase.Sheets(0).Columns(_Col).HorizontalAlignment
      Else
        If _Col <= -1 Then
          Return MyBase.Sheets(0).Rows(_Row).HorizontalAlignment
        Else
          Return MyBase.ActiveSheet.Cells(_Row, _Col).HorizontalAlignment
        End If
      End If

    End Function
    ''' <summary>
    ''' Writes horizontal alignment to the column, row or cell chosen the same way as in
    ''' getHorizontalAlignment. It always returns True.
    ''' </summary>
    Private Function setHorizontalAlignment(ByVal arg As CellHorizontalAlignment) As Boolean

      If _Row <= -1 Then
        '列にセットされたタイプを取得
        MyBase.Sheets(0).Columns(_Col).HorizontalAlignment = arg
      Else
        If _Col <= -1 Then
          MyBase.Sheets(0).Rows(_Row).HorizontalAlignment = arg
        Else
          'セルの位置が指定されている
          MyBase.ActiveSheet.Cells(_Row, _Col).HorizontalAlignment = arg
        End If
      End If

      Return True

    End Function
    ''' <summary>
    ''' This is the vertical counterpart of getHorizontalAlignment, with identical branching on _Row
    ''' and _Col.
    ''' </summary>
    Private Function getVerticalAlignment() As CellVerticalAlignment

      If _Row <= -1 Then
        Return MyBase.Sheets(0).Columns(_Col).VerticalAlignment
      Else
        If _Col <= -1 Then
          Return MyBase.Sheets(0).Rows(_Row).VerticalAlignment
        Else
          Return MyBase.ActiveSheet.Cells(_Row, _Col).VerticalAlignment
        End If
      End If

    End Function
    ''' <summary>
    ''' This is the vertical counterpart of setHorizontalAlignment. It always returns True.
    ''' </summary>
    Private Function setVerticalAlignment(ByVal arg As CellVerticalAlignment) As Boolean

      If _Row <= -1 Then
        '列にセットされたタイプを取得
        MyBase.Sheets(0).Columns(_Col).VerticalAlignment = arg
      Else
        If _Col <= -1 Then
          MyBase.Sheets(0).Rows(_Row).VerticalAlignment = arg
        Else
          'セルの位置が指定されている
          MyBase.ActiveSheet.Cells(_Row, _Col).VerticalAlignment = arg
        End If
      End If

      Return True

    End Function

    Public Property TypePictStretch() As Boolean
        Get
            Dim cellTypeCurrent As ICellType = getCelltype_Row_Col()
            If TypeOf cellTypeCurrent Is ImageCellType Then
                Dim pictureCelltype As ImageCellType = DirectCast(cellTypeCurrent, ImageCellType)
                ' Only the Stretch render style counts as True. Normal and every other style read
                ' as False.
                If pictureCelltype.Style = FarPoint.Win.RenderStyle.Stretch Then
                    Return True
                End If
            End If
            Return False
        End Get
        Set(ByVal Value As Boolean)
            If Not DesignMode Then
                Dim wType As ICellType = getCelltype_Row_Col()
                If TypeOf wType Is ImageCellType Then
                    Dim pictureCelltype As ImageCellType = DirectCast(wType, ImageCellType)
                    ' A fresh ImageCellType replaces the existing one, and only its Style is set.
                    ' Any other settings on the previous image type are therefore not carried
                    ' over.
                    Dim styCellType As New ImageCellType
                    If Value Then
                        styCellType.Style = FarPoint.Win.RenderStyle.Stretch
                    Else
                        styCellType.Style = FarPoint.Win.RenderStyle.Normal
                    End If
                    Call setCelltype_Row_Col(styCellType)
                End If
            End If
        End Set
    End Property

    Public Property TypeTextShadow() As Boolean
      Get
        Return _TypeTextShadow
      End Get
      Set(ByVal Value As Boolean)
        _TypeTextShadow = Value
      End Set
    End Property

    Public Property UnitType() As UnitTypeConstants
      Get
        Return _UnitType
      End Get
      Set(ByVal Value As UnitTypeConstants)
        _UnitType = Value
      End Set
    End Property

    Public Property UserResize() As UserResizeConstants
      Get
        Return _UserResize
      End Get
      Set(ByVal Value As UserResizeConstants)
        _UserResize = Value
      End Set
    End Property

    Public Shadows Property Value() As String
      Get
        '最終アクセス列、最終アクセス行を取得
        GetText(_VB6_Col, _VB6_Row, Value)
        Return Value
      End Get
      Set(ByVal Value As String)
        'VB6のVStreadのコンボボックスの認識は
        'ItemDataリストの内容で設定するのではなく
        'タイプでコンボボックス認識にするしか無い
        'ゆえに、このモジュールでOwnerDataの設定をするのは本末転倒。
        'ほんの少しの手間で処理できるはず。9/22/2014

        '最終アクセス列、最終アクセス行に文字列設定
        SetText(_VB6_Col, _VB6_Row, Value)

        '2014/8/26 コンボボックスのタイプのセルの設定のため追加
        _typecomboboxlistInitialized = True
      End Set
    End Property

    Public Property VirtualMaxRows() As Integer
      Get
        Return _VirtualMaxRows
      End Get
      Set(ByVal Value As Integer)
        _VirtualMaxRows = Value
      End Set
    End Property

    Public Property VirtualOverlap() As Integer
      Get
        Return _VirtualOverlap
      End Get
      Set(ByVal Value As Integer)
        _VirtualOverlap = Value
      End Set
    End Property

    Public Property VirtualRows() As Integer
      Get
        Return _VirtualRows
      End Get
      Set(ByVal Value As Integer)
        _VirtualRows = Value
      End Set
    End Property

    Public Property LockColStart() As Integer
      Get
        Return _LockColStart
      End Get
      Set(ByVal Value As Integer)
       ' Nothing happens in design mode, and _LockColStart is also stored only at run time.
       If Not DesignMode Then
            If MyBase.Sheets(0).Protect Then
                If Value >= 0 Then
                    ' On a protected sheet the column range given to Columns(0, Value) is
                    ' inclusive, and the later locked range starts at the same column, so column
                    ' Value ends up locked. For example, Value=2 with MaxCols=5 leaves columns 0
                    ' and 1 unlocked and locks columns 2 to 4 in light gray.
                    MyBase.Sheets(0).Columns(0, Value).LockBackColor = System.Drawing.Color.Empty
                    MyBase.Sheets(0).Columns(0, Value).Locked = False
                    MyBase.Sheets(0).Columns(Value, MaxCols - 1).LockBackColor = System.Drawing.Color.LightGray
                    MyBase.Sheets(0).Columns(Value, MaxCols - 1).Locked = True
                Else
                    ' A negative start, or an unprotected sheet, unlocks every column and clears
                    ' the sheet's lock colour.
                    MyBase.Sheets(0).LockBackColor = System.Drawing.Color.Empty
                    MyBase.Sheets(0).Columns(0, MaxCols - 1).Locked = False
                End If
            Else
                MyBase.Sheets(0).LockBackColor = System.Drawing.Color.Empty
                MyBase.Sheets(0).Columns(0, MaxCols - 1).Locked = False
            End If
            _LockColStart = Value
        End If
      End Set
    End Property


    ''' <summary>
    ''' When either _Col2 or _Row2 is above 0, the whole rectangle from _Row, _Col to _Row2, _Col2
    ''' is treated as selected. Otherwise only the cell at _Row, _Col is changed.
    ''' </summary>
    Public Sub セル範囲指定Lock(ByVal value As Boolean)
      '範囲選択されている場合は全てOK
      If _Col2 > 0 Or _Row2 > 0 Then
        For indexRow As Integer = _Row To _Row2
          ' Both loops stop at the sheet's edge, so a range that extends past the last row or
          ' column is clipped and not rejected. For example, _Row=8 to _Row2=12 on a 10-row sheet
          ' changes only rows 8 and 9.
          If indexRow >= MyBase.Sheets(0).RowCount Then
            Exit For
          End If
          For indexCol As Integer = _Col To _Col2
            If indexCol >= MyBase.Sheets(0).ColumnCount Then
              Exit For
            End If
            ' A cell is written only when its lock flag differs from the requested one, which
            ' avoids redundant style assignments.
            If MyBase.Sheets(0).Cells(indexRow, indexCol).Locked <> value Then
                MyBase.Sheets(0).Cells(indexRow, indexCol).Locked = value
            End If
          Next
        Next
      Else
        '単一セルの場合は０行・０列の場合はOK
        MyBase.Sheets(0).Cells(_Row, _Col).Locked = value
      End If
    End Sub
    Public Property Lock() As Boolean
      Get
        '全ての行においてロックの場合は列自体のロックとみなす
        If _VB6_Row <= -1 Then

          ' The loop tests _Col, not _VB6_Col, so the column checked is whichever one _Col
          ' currently holds.
          For i As Integer = 0 To MaxRows - 1
            If Not DirectCast(MyBase.Sheets(0).GetStyleInfo(i, _Col), GrapeCity.Spreadsheet.Win.BaseStyleInfo).Locked Then
              Return False
            End If
          Next
          Return True
        End If

        Dim sty As StyleInfo

        '全ての列においてロックの場合は行自体のロックとみなす
        If _VB6_Col <= -1 Then

          For i As Integer = 0 To MaxCols - 1
            If Not DirectCast(MyBase.Sheets(0).GetStyleInfo(_Row, i), GrapeCity.Spreadsheet.Win.BaseStyleInfo).Locked Then
              Return False
            End If
          Next
          Return True
        End If

        '行、列コントロールではなくセルからのアクセス
        If Not (_VB6_Col = 0 Or _VB6_Row = 0) Then

          'スタイル情報取得
          Try
            ' Any exception here is swallowed and leaves sty as Nothing, which the next check
            ' reports as unlocked.
            sty = MyBase.ActiveSheet.GetStyleInfo(_Row, _Col)
          Catch ex As Exception
          End Try

          'セルロック情報が得られない(行コントロールや列コントロールを操作している)
          If sty Is Nothing Then
            Return False
          Else
            If DirectCast(sty, GrapeCity.Spreadsheet.Win.BaseStyleInfo).Locked Then
              Return True
            Else
              Return False
            End If
          End If
        End If
        Return _Lock
      End Get
      Set(ByVal Value As Boolean)
        If Not DesignMode Then
          ' Lock changes are applied only when the control is protected. Otherwise both the sheet
          ' and the cached _Lock stay as they were.
          If Me.Protect Then
            '行が指定されている(列セレクタ)
            If _Row <= -1 Then
              If Not DesignMode Then
                ' When both row and column are negative, every column on the sheet is locked or
                ' unlocked at once.
                If _Col <= -1 Then
                    '列も行も指定されていない(TrueDbGridとの考え方の相違)
                    MyBase.Sheets(0).Columns(0, MyBase.Sheets(0).ColumnCount - 1).Locked = Value
                Else
                    MyBase.Sheets(0).Columns(_Col).Locked = Value
                End If
              End If
            Else
              If _Col <= -1 Then
                MyBase.Sheets(0).Rows(_Row).Locked = Value
              Else
                'セルの位置が指定されている
                MyBase.Sheets(0).Cells(_Row, _Col).Locked = Value
              End If
            End If
            _Lock = Value
          End If
        End If
      End Set
    End Property

    Public Property VisibleCols() As Integer
      Get
        Return _VisibleCols
      End Get
      Set(ByVal Value As Integer)
        ' The field is stored before any sheet work, so the getter returns the requested count
        ' even when applying it fails.
        _VisibleCols = Value
        'VisibleColsの定義以前にSheets(0)が採用されている場合のコード
        'VisibleColが呼ばれる前にSheets(0)が定義されている必要がある
        'sheet1の列・行のデフォルトの値が必要
        'Contaier.vb,Tenant.vb,TenantSub.vb等
        'sheet1が定義されていない状態でVisibleColsが使われると多数書き換える必要が出るので
        'こちらで対応する(VisibleColが最も早いことを利用する)
        'FgRentが唯一、アプリケーション上の弱点だが。 1/5/2015
        AddFirstSheet()

        'VisibleColsは何から読む？
        'SPREAD上に先に列を作ってからSPREADを表示させる場合と
        'SPREAD上に先に列を作ってからSPREADを表示させる場合がある。
        'どちらもあり得る（通常は前者と思うが、飲食で列のないSPREADに列を２回設定している場合がある）
        'SPREADの性質上、同一プロパティがあれば際設定と考えるしかない
        'switch文や型で分けても、ケースごとの何も分かっていないデータを
        '変化させている状態なのでトラブルになる。
        '何ら検証が入っていないSETはトラブルのもと（スプレッドがバージョンごとに挙動を替えたりもする)
        If Not DesignMode Then
          Try
            ' A positive count shows columns 0 to Value-1 and hides the rest. For example, Value=3
            ' with 5 columns shows columns 0 to 2 and hides 3 and 4. Zero or a negative count
            ' leaves visibility unchanged.
            If Value > 0 Then
              MyBase.Sheets(0).Columns(0, Value - 1).Visible = True
              If MyBase.Sheets(0).ColumnCount > Value Then
                MyBase.Sheets(0).Columns(Value, MyBase.Sheets(0).ColumnCount - 1).Visible = False
              End If
            End If
          Catch ex As Exception
            ' Failures are reported to the user in a message box with the control name, the
            ' requested value and the current column count, and are not thrown on.
            MessageBox.Show("FPSpreadADO.VisibleCols" & vbCrLf & Me.Name & vbCrLf & _
                            "value=" & Value.ToString & vbCrLf & _
                            "Me.Sheets(0).ColumnCount=" & Me.Sheets(0).ColumnCount.ToString & vbCrLf & ex.ToString)
          End Try
        End If
      End Set
    End Property


    Public Property VisibleRows() As Integer
      Get
        ' VisibleRows has no backing field. It reads and writes the first sheet's RowCount
        ' directly, so setting it adds or removes rows.
        Return MyBase.Sheets(0).RowCount
      End Get
      Set(ByVal Value As Integer)
        MyBase.Sheets(0).RowCount = Value
      End Set
    End Property


    Public Property FontBold() As Boolean
      Get
        Return _FontBold
      End Get
      Set(ByVal Value As Boolean)
        _FontBold = Value
      End Set
    End Property

    Public Property FontSize() As Single
      Get
        Return MyBase.Font.Size
      End Get
      Set(ByVal Value As Single)

        ' Non-positive sizes are ignored because a Font needs a size greater than zero. Family,
        ' style, unit, GDI charset and vertical flag are copied from the current font, so only the
        ' size changes.
        If Value > 0 Then
          MyBase.Font = New System.Drawing.Font(MyBase.Font.FontFamily, Value, MyBase.Font.Style, MyBase.Font.Unit, MyBase.Font.GdiCharSet, MyBase.Font.GdiVerticalFont)
        End If
      End Set
    End Property

    Public Property PrintOrientation() As PrintOrientationConstants
      Get
        Return _PrintOrientation
      End Get
      Set(ByVal Value As PrintOrientationConstants)
        _PrintOrientation = Value
      End Set
    End Property

    Public Property BackColorStyle() As BackColorStyleConstants
      Get
        Return _BackColorStyle
      End Get
      Set(ByVal Value As BackColorStyleConstants)
        _BackColorStyle = Value
      End Set
    End Property

    Public Property Appearance() As AppearanceConstants
      Get
        Return _Appearance
      End Get
      Set(ByVal Value As AppearanceConstants)
        _Appearance = Value
      End Set
    End Property

    Public Property TypeComboBoxMaxDrop() As Short
      Get
        Return _TypeComboBoxMaxDrop
      End Get
      Set(ByVal Value As Short)
        _TypeComboBoxMaxDrop = Value
      End Set
    End Property

    Public Property TypeMaxEditLen() As Short
      Get
        ' Returns the MaxLength of the text type at the current position, or 0 when the position
        ' holds no TextCellType.
        Dim tct As TextCellType = TryCast(getCelltype_Row_Col(), TextCellType)
        If tct IsNot Nothing Then
          Return CShort(tct.MaxLength)
        Else
          Return 0
        End If
      End Get
      Set(ByVal Value As Short)
        If Not DesignMode Then
          Dim tct As ICellType = getCelltype_Row_Col()
          ' When no type is set at all, a new TextCellType is created and assigned. An existing
          ' type of another kind is left untouched and the length is dropped.
          If tct Is Nothing Then
            tct = New TextCellType
          End If
          If TypeOf tct Is TextCellType Then
            Dim tct2 As TextCellType = CType(tct, TextCellType)
            tct2.MaxLength = Value
            setCelltype_Row_Col(tct2)
          End If
        End If
      End Set
    End Property

    Public Property TypeComboBoxWidth() As Short
      Get
        Return _TypeComboBoxWidth
      End Get
      Set(ByVal Value As Short)
        _TypeComboBoxWidth = Value
      End Set
    End Property

    Public Property TextTip() As TextTipConstants
      Get
        Return _TextTip
      End Get
      Set(ByVal Value As TextTipConstants)
        _TextTip = Value
      End Set
    End Property

    Public Property ScrollBarTrack() As ScrollBarTrackConstants
      Get
        Return _ScrollBarTrack
      End Get
      Set(ByVal Value As ScrollBarTrackConstants)
        _ScrollBarTrack = Value
      End Set
    End Property

    Public Property ClipboardOptions() As ClipboardOptionsConstants
      Get
        Return _ClipboardOptions
      End Get
      Set(ByVal Value As ClipboardOptionsConstants)
        _ClipboardOptions = Value
      End Set
    End Property

    Public Property PrintPageOrder() As PrintPageOrderConstants
      Get
        Return _PrintPageOrder
      End Get
      Set(ByVal Value As PrintPageOrderConstants)
        _PrintPageOrder = Value
      End Set
    End Property

    Public Property DataMember() As String
      Get
        Return _DataMember
      End Get
      Set(ByVal Value As String)
        _DataMember = Value
      End Set
    End Property

    Public Property CellNote() As String
        Get
            ' The getter refreshes _CellNote from the cell only when both indexes are non-negative
            ' and inside the sheet. Otherwise it returns the last note it read.
            If _Row >= 0 AndAlso _Col >= 0 AndAlso (MyBase.Sheets(0).RowCount > _Row And MyBase.Sheets(0).ColumnCount > _Col) Then
                _CellNote = MyBase.Sheets(0).Cells(_Row, _Col).Note
            End If
            Return _CellNote
        End Get
        Set(ByVal Value As String)
            ' Row and column selections are ignored here, because notes are attached only to
            ' single cells.
            If _Row >= 0 AndAlso _Col >= 0 AndAlso (MyBase.Sheets(0).RowCount > _Row And MyBase.Sheets(0).ColumnCount > _Col) Then
                MyBase.Sheets(0).Cells(_Row, _Col).Note = Value
            End If
        End Set
    End Property

    Public Property ColID() As String
      Get
        ' The column's Tag serves as its identifier, read back as a String. A negative _Col
        ' returns Nothing on get and is ignored on set.
        If _Col >= 0 Then '2008/06/18
          Return CType(MyBase.ActiveSheet.Columns(_Col).Tag, String)
        End If
        Return Nothing
      End Get
      Set(ByVal Value As String)
        If _Col >= 0 Then '2008/06/18 mod
          MyBase.ActiveSheet.Columns(_Col).Tag = Value
        End If
      End Set
    End Property

#End Region

End Class
End Namespace
