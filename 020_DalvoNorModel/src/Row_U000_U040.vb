Imports System.ComponentModel

''' <summary>
''' Flat row that joins a work-copy hierarchy entry (U000 columns) with its estimate line item
''' (U040 columns), the 作業 twin of Row_T000_T040.
''' </summary>
Public Class Row_U000_U040
  Implements INotifyPropertyChanged

  ''' <summary>
  ''' Each constant spells its property's name exactly and is what that property's setter passes to
  ''' PropertyChanged. If a property is renamed without its constant, bound listeners hear a name
  ''' that no longer exists.
  ''' </summary>
  Public Const columnU000_L000_設計書No As String = "U000_L000_設計書No"
  Public Const columnU000_L001_設計書階層積算No As String = "U000_L001_設計書階層積算No"
  Public Const columnU000_L002_設計書階層カウントNo As String = "U000_L002_設計書階層カウントNo"
  Public Const columnU000_L003_設計書階層行 As String = "U000_L003_設計書階層行"
  Public Const columnU000_L004_設計書階層親No As String = "U000_L004_設計書階層親No"
  Public Const columnU000_L005_設計書階引用ID As String = "U000_L005_設計書階引用ID"
  Public Const columnU000_M900_M_予備1 As String = "U000_M900_M_予備1"
  Public Const columnU040_L001_積算No As String = "U040_L001_積算No"
  Public Const columnU040_A001_明細ID As String = "U040_A001_明細ID"
  Public Const columnU040_A004_ユーザーID As String = "U040_A004_ユーザーID"
  Public Const columnU040_A006_区分 As String = "U040_A006_区分"
  Public Const columnU040_A011_名称 As String = "U040_A011_名称"
  Public Const columnU040_A012_規格 As String = "U040_A012_規格"
  Public Const columnU040_A014_単位 As String = "U040_A014_単位"
  Public Const columnU040_A016_明細備考 As String = "U040_A016_明細備考"
  Public Const columnU040_C010_数量 As String = "U040_C010_数量"
  Public Const columnU040_C011_単価_単位当り_I055で計上の場合は_C051PlusC052PlusC052_になる As String = "U040_C011_単価_単位当り_I055で計上の場合は_C051PlusC052PlusC052_になる"
  Public Const columnU040_C012_金額 As String = "U040_C012_金額"
  Public Const columnU040_C013_表題数量_経費明細_最低制限価格_調整率 As String = "U040_C013_表題数量_経費明細_最低制限価格_調整率"
  Public Const columnU040_C015_C_予備1 As String = "U040_C015_C_予備1"
  Public Const columnU040_C020_係数 As String = "U040_C020_係数"
  Public Const columnU040_I020_集計区分_材料費_労務費_経費_損料_市場単価 As String = "U040_I020_集計区分_材料費_労務費_経費_損料_市場単価"
  Public Const columnU040_M032_M_予備1 As String = "U040_M032_M_予備1"
  Public Const columnU040_M900_M_予備2 As String = "U040_M900_M_予備2"

  ''' <summary>
  ''' Leaves every field at its default: the Nullable keys and amounts and all strings are Nothing,
  ''' and U000_L005_設計書階引用ID is 0.
  ''' </summary>
  Public Sub New()
  End Sub

  ''' <summary>
  ''' Under the INotifyPropertyChanged convention, the default Nothing name means every property
  ''' changed. The setters here always pass a specific column name instead.
  ''' </summary>
  Private Sub NotifyPropertyChanged(Optional propertyName As String = Nothing)
    RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
  End Sub

  ''' <summary>
  ''' RaiseEvent does nothing when no handler is attached, so the setters also work on rows that are
  ''' not bound to anything.
  ''' </summary>
  Public Event PropertyChanged(sender As Object, e As PropertyChangedEventArgs) Implements INotifyPropertyChanged.PropertyChanged
  Private _U000_L000_設計書No As System.Nullable(Of System.Int32)
  ''' <summary>
  '''   設計書No
  ''' </summary>
  Public Property U000_L000_設計書No As System.Nullable(Of System.Int32)
    Get
      Return _U000_L000_設計書No
    End Get

    Set(ByVal value As System.Nullable(Of System.Int32))
      ' Object.Equals boxes both Nullable values. Nothing against Nothing counts as equal and
      ' raises no event, while Nothing against 0 differs and raises it.
      If Not (Object.Equals(value, _U000_L000_設計書No)) Then
        _U000_L000_設計書No = value
        NotifyPropertyChanged(columnU000_L000_設計書No)
      End If
    End Set
  End Property

  Private _U000_L001_設計書階層積算No As System.Nullable(Of System.Int32)
  ''' <summary>
  '''   設計書階層積算No
  ''' </summary>
  Public Property U000_L001_設計書階層積算No As System.Nullable(Of System.Int32)
    Get
      Return _U000_L001_設計書階層積算No
    End Get

    Set(ByVal value As System.Nullable(Of System.Int32))
      If Not (Object.Equals(value, _U000_L001_設計書階層積算No)) Then
        _U000_L001_設計書階層積算No = value
        NotifyPropertyChanged(columnU000_L001_設計書階層積算No)
      End If
    End Set
  End Property

  Private _U000_L002_設計書階層カウントNo As System.Nullable(Of System.Int32)
  ''' <summary>
  '''   設計書階層カウントNo
  ''' </summary>
  Public Property U000_L002_設計書階層カウントNo As System.Nullable(Of System.Int32)
    Get
      Return _U000_L002_設計書階層カウントNo
    End Get

    Set(ByVal value As System.Nullable(Of System.Int32))
      If Not (Object.Equals(value, _U000_L002_設計書階層カウントNo)) Then
        _U000_L002_設計書階層カウントNo = value
        NotifyPropertyChanged(columnU000_L002_設計書階層カウントNo)
      End If
    End Set
  End Property

  Private _U000_L003_設計書階層行 As System.Nullable(Of System.Int32)
  ''' <summary>
  '''   設計書階層行
  ''' </summary>
  Public Property U000_L003_設計書階層行 As System.Nullable(Of System.Int32)
    Get
      Return _U000_L003_設計書階層行
    End Get

    Set(ByVal value As System.Nullable(Of System.Int32))
      If Not (Object.Equals(value, _U000_L003_設計書階層行)) Then
        _U000_L003_設計書階層行 = value
        NotifyPropertyChanged(columnU000_L003_設計書階層行)
      End If
    End Set
  End Property

  Private _U000_L004_設計書階層親No As System.Nullable(Of System.Int32)
  ''' <summary>
  '''   設計書階層親No
  ''' </summary>
  Public Property U000_L004_設計書階層親No As System.Nullable(Of System.Int32)
    Get
      Return _U000_L004_設計書階層親No
    End Get

    Set(ByVal value As System.Nullable(Of System.Int32))
      If Not (Object.Equals(value, _U000_L004_設計書階層親No)) Then
        _U000_L004_設計書階層親No = value
        NotifyPropertyChanged(columnU000_L004_設計書階層親No)
      End If
    End Set
  End Property

  ''' <summary>
  ''' Unlike the other U000 keys, this field is a plain Int32 and cannot hold Nothing. GetList
  ''' therefore turns a NULL L005 into 0, which looks the same as a stored 0.
  ''' </summary>
  Private _U000_L005_設計書階引用ID As System.Int32
  ''' <summary>
  '''   設計書階引用ID
  ''' </summary>
  Public Property U000_L005_設計書階引用ID As System.Int32
    Get
      Return _U000_L005_設計書階引用ID
    End Get

    Set(ByVal value As System.Int32)
      If Not (Object.Equals(value, _U000_L005_設計書階引用ID)) Then
        _U000_L005_設計書階引用ID = value
        NotifyPropertyChanged(columnU000_L005_設計書階引用ID)
      End If
    End Set
  End Property

  Private _U000_M900_M_予備1 As String
  ''' <summary>
  '''   M_予備1
  ''' </summary>
  Public Property U000_M900_M_予備1 As String
    Get
      Return _U000_M900_M_予備1
    End Get

    Set(ByVal value As String)
      ' String equality here is exact and ordinal. Nothing and "" count as different, so switching
      ' between them raises the event, and so does a change only in letter case.
      If Not (Object.Equals(value, _U000_M900_M_予備1)) Then
        _U000_M900_M_予備1 = value
        NotifyPropertyChanged(columnU000_M900_M_予備1)
      End If
    End Set
  End Property

  ''' <summary>
  ''' GetList fills this from the U040 row. Because the match requires equal L001 values, it carries
  ''' the same number as U000_L001_設計書階層積算No.
  ''' </summary>
  Private _U040_L001_積算No As System.Nullable(Of System.Int32)
  ''' <summary>
  '''   積算No
  ''' </summary>
  Public Property U040_L001_積算No As System.Nullable(Of System.Int32)
    Get
      Return _U040_L001_積算No
    End Get

    Set(ByVal value As System.Nullable(Of System.Int32))
      If Not (Object.Equals(value, _U040_L001_積算No)) Then
        _U040_L001_積算No = value
        NotifyPropertyChanged(columnU040_L001_積算No)
      End If
    End Set
  End Property

  Private _U040_A001_明細ID As String
  ''' <summary>
  '''   明細ID
  ''' </summary>
  Public Property U040_A001_明細ID As String
    Get
      Return _U040_A001_明細ID
    End Get

    Set(ByVal value As String)
      If Not (Object.Equals(value, _U040_A001_明細ID)) Then
        _U040_A001_明細ID = value
        NotifyPropertyChanged(columnU040_A001_明細ID)
      End If
    End Set
  End Property

  Private _U040_A004_ユーザーID As String
  ''' <summary>
  '''   ユーザーID
  ''' </summary>
  Public Property U040_A004_ユーザーID As String
    Get
      Return _U040_A004_ユーザーID
    End Get

    Set(ByVal value As String)
      If Not (Object.Equals(value, _U040_A004_ユーザーID)) Then
        _U040_A004_ユーザーID = value
        NotifyPropertyChanged(columnU040_A004_ユーザーID)
      End If
    End Set
  End Property

  Private _U040_A006_区分 As String
  ''' <summary>
  '''   区分
  ''' </summary>
  Public Property U040_A006_区分 As String
    Get
      Return _U040_A006_区分
    End Get

    Set(ByVal value As String)
      If Not (Object.Equals(value, _U040_A006_区分)) Then
        _U040_A006_区分 = value
        NotifyPropertyChanged(columnU040_A006_区分)
      End If
    End Set
  End Property

  Private _U040_A011_名称 As String
  ''' <summary>
  '''   名称
  ''' </summary>
  Public Property U040_A011_名称 As String
    Get
      Return _U040_A011_名称
    End Get

    Set(ByVal value As String)
      If Not (Object.Equals(value, _U040_A011_名称)) Then
        _U040_A011_名称 = value
        NotifyPropertyChanged(columnU040_A011_名称)
      End If
    End Set
  End Property

  Private _U040_A012_規格 As String
  ''' <summary>
  '''   規格
  ''' </summary>
  Public Property U040_A012_規格 As String
    Get
      Return _U040_A012_規格
    End Get

    Set(ByVal value As String)
      If Not (Object.Equals(value, _U040_A012_規格)) Then
        _U040_A012_規格 = value
        NotifyPropertyChanged(columnU040_A012_規格)
      End If
    End Set
  End Property

  Private _U040_A014_単位 As String
  ''' <summary>
  '''   単位
  ''' </summary>
  Public Property U040_A014_単位 As String
    Get
      Return _U040_A014_単位
    End Get

    Set(ByVal value As String)
      If Not (Object.Equals(value, _U040_A014_単位)) Then
        _U040_A014_単位 = value
        NotifyPropertyChanged(columnU040_A014_単位)
      End If
    End Set
  End Property

  Private _U040_A016_明細備考 As String
  ''' <summary>
  '''   明細備考
  ''' </summary>
  Public Property U040_A016_明細備考 As String
    Get
      Return _U040_A016_明細備考
    End Get

    Set(ByVal value As String)
      If Not (Object.Equals(value, _U040_A016_明細備考)) Then
        _U040_A016_明細備考 = value
        NotifyPropertyChanged(columnU040_A016_明細備考)
      End If
    End Set
  End Property

  ''' <summary>
  ''' Object.Equals on Decimal compares the numeric value, not the scale. Changing 1.0 to 1.00
  ''' raises no event and keeps the stored 1.0.
  ''' </summary>
  Private _U040_C010_数量 As System.Nullable(Of System.Decimal)
  ''' <summary>
  '''   数量
  ''' </summary>
  Public Property U040_C010_数量 As System.Nullable(Of System.Decimal)
    Get
      Return _U040_C010_数量
    End Get

    Set(ByVal value As System.Nullable(Of System.Decimal))
      If Not (Object.Equals(value, _U040_C010_数量)) Then
        _U040_C010_数量 = value
        NotifyPropertyChanged(columnU040_C010_数量)
      End If
    End Set
  End Property

  Private _U040_C011_単価_単位当り_I055で計上の場合は_C051PlusC052PlusC052_になる As System.Nullable(Of System.Decimal)
  ''' <summary>
  '''   単価_単位当り_I055で計上の場合は_C051PlusC052PlusC052_になる
  ''' </summary>
  Public Property U040_C011_単価_単位当り_I055で計上の場合は_C051PlusC052PlusC052_になる As System.Nullable(Of System.Decimal)
    Get
      Return _U040_C011_単価_単位当り_I055で計上の場合は_C051PlusC052PlusC052_になる
    End Get

    Set(ByVal value As System.Nullable(Of System.Decimal))
      If Not (Object.Equals(value, _U040_C011_単価_単位当り_I055で計上の場合は_C051PlusC052PlusC052_になる)) Then
        _U040_C011_単価_単位当り_I055で計上の場合は_C051PlusC052PlusC052_になる = value
        NotifyPropertyChanged(columnU040_C011_単価_単位当り_I055で計上の場合は_C051PlusC052PlusC052_になる)
      End If
    End Set
  End Property

  Private _U040_C012_金額 As System.Nullable(Of System.Decimal)
  ''' <summary>
  '''   金額
  ''' </summary>
  Public Property U040_C012_金額 As System.Nullable(Of System.Decimal)
    Get
      Return _U040_C012_金額
    End Get

    Set(ByVal value As System.Nullable(Of System.Decimal))
      If Not (Object.Equals(value, _U040_C012_金額)) Then
        _U040_C012_金額 = value
        NotifyPropertyChanged(columnU040_C012_金額)
      End If
    End Set
  End Property

  Private _U040_C013_表題数量_経費明細_最低制限価格_調整率 As System.Nullable(Of System.Decimal)
  ''' <summary>
  '''   表題数量_経費明細_最低制限価格_調整率
  ''' </summary>
  Public Property U040_C013_表題数量_経費明細_最低制限価格_調整率 As System.Nullable(Of System.Decimal)
    Get
      Return _U040_C013_表題数量_経費明細_最低制限価格_調整率
    End Get

    Set(ByVal value As System.Nullable(Of System.Decimal))
      If Not (Object.Equals(value, _U040_C013_表題数量_経費明細_最低制限価格_調整率)) Then
        _U040_C013_表題数量_経費明細_最低制限価格_調整率 = value
        NotifyPropertyChanged(columnU040_C013_表題数量_経費明細_最低制限価格_調整率)
      End If
    End Set
  End Property

  Private _U040_C015_C_予備1 As System.Nullable(Of System.Decimal)
  ''' <summary>
  '''   C_予備1
  ''' </summary>
  Public Property U040_C015_C_予備1 As System.Nullable(Of System.Decimal)
    Get
      Return _U040_C015_C_予備1
    End Get

    Set(ByVal value As System.Nullable(Of System.Decimal))
      If Not (Object.Equals(value, _U040_C015_C_予備1)) Then
        _U040_C015_C_予備1 = value
        NotifyPropertyChanged(columnU040_C015_C_予備1)
      End If
    End Set
  End Property

  Private _U040_C020_係数 As System.Nullable(Of System.Decimal)
  ''' <summary>
  '''   係数
  ''' </summary>
  Public Property U040_C020_係数 As System.Nullable(Of System.Decimal)
    Get
      Return _U040_C020_係数
    End Get

    Set(ByVal value As System.Nullable(Of System.Decimal))
      If Not (Object.Equals(value, _U040_C020_係数)) Then
        _U040_C020_係数 = value
        NotifyPropertyChanged(columnU040_C020_係数)
      End If
    End Set
  End Property

  ''' <summary>
  ''' GetList converts the I020 value to Int16 at assignment, so a stored number outside
  ''' -32768..32767 would throw there.
  ''' </summary>
  Private _U040_I020_集計区分_材料費_労務費_経費_損料_市場単価 As System.Nullable(Of System.Int16)
  ''' <summary>
  '''   集計区分_材料費_労務費_経費_損料_市場単価
  ''' </summary>
  Public Property U040_I020_集計区分_材料費_労務費_経費_損料_市場単価 As System.Nullable(Of System.Int16)
    Get
      Return _U040_I020_集計区分_材料費_労務費_経費_損料_市場単価
    End Get

    Set(ByVal value As System.Nullable(Of System.Int16))
      If Not (Object.Equals(value, _U040_I020_集計区分_材料費_労務費_経費_損料_市場単価)) Then
        _U040_I020_集計区分_材料費_労務費_経費_損料_市場単価 = value
        NotifyPropertyChanged(columnU040_I020_集計区分_材料費_労務費_経費_損料_市場単価)
      End If
    End Set
  End Property

  Private _U040_M032_M_予備1 As String
  ''' <summary>
  '''   M_予備1
  ''' </summary>
  Public Property U040_M032_M_予備1 As String
    Get
      Return _U040_M032_M_予備1
    End Get

    Set(ByVal value As String)
      If Not (Object.Equals(value, _U040_M032_M_予備1)) Then
        _U040_M032_M_予備1 = value
        NotifyPropertyChanged(columnU040_M032_M_予備1)
      End If
    End Set
  End Property

  Private _U040_M900_M_予備2 As String
  ''' <summary>
  '''   M_予備2
  ''' </summary>
  Public Property U040_M900_M_予備2 As String
    Get
      Return _U040_M900_M_予備2
    End Get

    Set(ByVal value As String)
      If Not (Object.Equals(value, _U040_M900_M_予備2)) Then
        _U040_M900_M_予備2 = value
        NotifyPropertyChanged(columnU040_M900_M_予備2)
      End If
    End Set
  End Property

  ''' <summary>
  ''' 階層表（T000/U000）の L000（L001 = -1 は全積算）の行を積算No・親No・行の順に並べ、同じ L001・L002 の明細
  ''' （T040/U040）がある行だけ lst に加える。加えた行があれば True
  ''' </summary>
  Friend Shared Function GetList(ByVal dt000 As DataTable, ByVal dt040 As DataTable, ByRef lst As List(Of Row_U000_U040), ByVal L000 As Integer, ByVal L001 As Integer) As Boolean
    ' lst is ByRef. A Nothing list is replaced by a new one that the caller then sees; an existing
    ' list keeps its entries and gets new rows appended after them.
    If lst Is Nothing Then lst = New List(Of Row_U000_U040)
    ' Deleted rows are excluded first because reading their values throws, and AndAlso stops
    ' before Value is called. L001 = -1 turns off the second filter, so every 積算No of the 設計書 is
    ' taken. Rows are sorted by L001, then parent L004, then row L003, and CInt turns a NULL key
    ' into 0. Example: keys (2,1,3), (1,5,1), (1,5,0) come out as (1,5,0), (1,5,1), (2,1,3).
    Dim rows000 = From r As System.Data.DataRow In dt000.Rows
                  Where r.RowState <> DataRowState.Deleted AndAlso Value(r, "L000") = L000 AndAlso (L001 = -1 OrElse Value(r, "L001") = L001)
                  Order By CInt(Value(r, "L001")), CInt(Value(r, "L004")), CInt(Value(r, "L003"))
    ' Counted before the loop, so the return value reports only rows added by this call, not rows
    ' the caller passed in.
    Dim intCount As Integer = lst.Count
    ' The query runs here. For each hierarchy row dt040 is scanned again, so the work grows with
    ' the product of the two table sizes.
    For Each r000 As System.Data.DataRow In rows000
      ' Matches on 設計書No, 積算No and カウントNo. FirstOrDefault takes the first such line item in dt040
      ' order, so further items with the same three keys are never returned.
      Dim r040 = (From r As System.Data.DataRow In dt040.Rows
                  Where r.RowState <> DataRowState.Deleted AndAlso Value(r, "L000") = L000 AndAlso Value(r, "L001") = Value(r000, "L001") AndAlso Value(r, "L002") = Value(r000, "L002")).FirstOrDefault
      ' A hierarchy row with no live line item is left out of lst entirely.
      If r040 Is Nothing Then Continue For
      Dim row As New Row_U000_U040
      ' Each assignment converts the Object from Value to the property's type. Nothing stays
      ' Nothing for the Nullable and String properties.
      row.U000_L000_設計書No = Value(r000, "L000")
      row.U000_L001_設計書階層積算No = Value(r000, "L001")
      row.U000_L002_設計書階層カウントNo = Value(r000, "L002")
      row.U000_L003_設計書階層行 = Value(r000, "L003")
      row.U000_L004_設計書階層親No = Value(r000, "L004")
      row.U000_L005_設計書階引用ID = Value(r000, "L005")
      row.U000_M900_M_予備1 = Value(r000, "M900")
      row.U040_L001_積算No = Value(r040, "L001")
      row.U040_A001_明細ID = Value(r040, "A001")
      row.U040_A004_ユーザーID = Value(r040, "A004")
      row.U040_A006_区分 = Value(r040, "A006")
      row.U040_A011_名称 = Value(r040, "A011")
      row.U040_A012_規格 = Value(r040, "A012")
      row.U040_A014_単位 = Value(r040, "A014")
      row.U040_A016_明細備考 = Value(r040, "A016")
      row.U040_C010_数量 = Value(r040, "C010")
      row.U040_C011_単価_単位当り_I055で計上の場合は_C051PlusC052PlusC052_になる = Value(r040, "C011")
      row.U040_C012_金額 = Value(r040, "C012")
      row.U040_C013_表題数量_経費明細_最低制限価格_調整率 = Value(r040, "C013")
      row.U040_C015_C_予備1 = Value(r040, "C015")
      row.U040_C020_係数 = Value(r040, "C020")
      row.U040_I020_集計区分_材料費_労務費_経費_損料_市場単価 = Value(r040, "I020")
      row.U040_M032_M_予備1 = Value(r040, "M032")
      ' Both tables have an M900 column. U000's goes to U000_M900_M_予備1 and U040's goes here.
      row.U040_M900_M_予備2 = Value(r040, "M900")
      lst.Add(row)
    Next
    ' True only when at least one row was appended. No matching hierarchy row, or no line item for
    ' any of them, returns False with lst left as it was.
    Return lst.Count > intCount
  End Function

  ''' <summary>
  ''' 列名の先頭4文字（物理列名）で引いた値。DBNull は Nothing
  ''' </summary>
  Private Shared Function Value(ByVal dr As System.Data.DataRow, ByVal code As String) As Object
    ' Walks the columns in table order and returns the first whose name begins with code, so
    ' "L001" finds a column named L001_…. An earlier column whose name merely starts with the same
    ' letters would win instead.
    For Each col As DataColumn In dr.Table.Columns
      If col.ColumnName.StartsWith(code) Then Return If(dr.IsNull(col), Nothing, dr(col))
    Next
    ' A column that does not match gives Nothing rather than an error, so a missing or misspelled
    ' code reads the same as a NULL cell.
    Return Nothing
  End Function
End Class
