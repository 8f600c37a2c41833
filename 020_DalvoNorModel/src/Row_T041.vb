' Row_T041 is a bindable in-memory row for the T041 columns: a control byte, document, estimate
' and hierarchy numbers, a class code with its row, three keys, four data texts, a binary template
' and a spare text. Each property stores into a private field. Its setter raises PropertyChanged
' with the matching public column constant only when Object.Equals reports that the value differs.
' No property depends on another one, so setters may be called in any order.
Imports System.ComponentModel

''' <summary>
''' The class holds no logic beyond storage and change notification, and every getter returns its
''' field unchanged.
''' </summary>
Public Class Row_T041
  Implements INotifyPropertyChanged

  ''' <summary>
  ''' Each constant equals its property's name and is the name sent with PropertyChanged. A property
  ''' and its constant must be renamed together.
  ''' </summary>
  Public Const columnT041_B000_制御 As String = "T041_B000_制御"
  Public Const columnT041_L000_設計書No As String = "T041_L000_設計書No"
  Public Const columnT041_L001_積算No As String = "T041_L001_積算No"
  Public Const columnT041_L002_階層ID As String = "T041_L002_階層ID"
  Public Const columnT041_I000_区分_Minus1_明細_5_共通基礎単価_6_共通損料単価 As String = "T041_I000_区分_Minus1_明細_5_共通基礎単価_6_共通損料単価"
  Public Const columnT041_L004_区分行 As String = "T041_L004_区分行"
  Public Const columnT041_A001_Key1 As String = "T041_A001_Key1"
  Public Const columnT041_A002_Key2 As String = "T041_A002_Key2"
  Public Const columnT041_A003_Key3 As String = "T041_A003_Key3"
  Public Const columnT041_A011_データ1 As String = "T041_A011_データ1"
  Public Const columnT041_A012_データ2 As String = "T041_A012_データ2"
  Public Const columnT041_A013_データ3 As String = "T041_A013_データ3"
  Public Const columnT041_M010_データ4 As String = "T041_M010_データ4"
  Public Const columnT041_E010_テンプレート As String = "T041_E010_テンプレート"
  Public Const columnT041_M900_M_予備1 As String = "T041_M900_M_予備1"

  Public Sub New()
  End Sub

  ''' <summary>
  ''' All setters pass a column constant to this method. A Nothing name is possible only through the
  ''' optional default, which no setter uses.
  ''' </summary>
  Private Sub NotifyPropertyChanged(Optional propertyName As String = Nothing)
    RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
  End Sub
  Public Event PropertyChanged(sender As Object, e As PropertyChangedEventArgs) Implements INotifyPropertyChanged.PropertyChanged
  ''' <summary>
  ''' The control value is a Nullable(Of Byte), limited to 0–255 or Nothing. Assigning Nothing to a
  ''' field that already holds Nothing raises no event.
  ''' </summary>
  Private _T041_B000_制御 As System.Nullable(Of System.Byte)
  ''' <summary>
  '''   制御
  ''' </summary>
  Public Property T041_B000_制御 As System.Nullable(Of System.Byte)
    Get
      Return _T041_B000_制御
    End Get

    Set(ByVal value As System.Nullable(Of System.Byte))
      If Not (Object.Equals(value, _T041_B000_制御)) Then
        _T041_B000_制御 = value
        NotifyPropertyChanged(columnT041_B000_制御)
      End If
    End Set
  End Property

  Private _T041_L000_設計書No As System.Nullable(Of System.Int32)
  ''' <summary>
  '''   設計書No
  ''' </summary>
  Public Property T041_L000_設計書No As System.Nullable(Of System.Int32)
    Get
      Return _T041_L000_設計書No
    End Get

    Set(ByVal value As System.Nullable(Of System.Int32))
      If Not (Object.Equals(value, _T041_L000_設計書No)) Then
        _T041_L000_設計書No = value
        NotifyPropertyChanged(columnT041_L000_設計書No)
      End If
    End Set
  End Property

  Private _T041_L001_積算No As System.Nullable(Of System.Int32)
  ''' <summary>
  '''   積算No
  ''' </summary>
  Public Property T041_L001_積算No As System.Nullable(Of System.Int32)
    Get
      Return _T041_L001_積算No
    End Get

    Set(ByVal value As System.Nullable(Of System.Int32))
      If Not (Object.Equals(value, _T041_L001_積算No)) Then
        _T041_L001_積算No = value
        NotifyPropertyChanged(columnT041_L001_積算No)
      End If
    End Set
  End Property

  Private _T041_L002_階層ID As System.Nullable(Of System.Int32)
  ''' <summary>
  '''   階層ID
  ''' </summary>
  Public Property T041_L002_階層ID As System.Nullable(Of System.Int32)
    Get
      Return _T041_L002_階層ID
    End Get

    Set(ByVal value As System.Nullable(Of System.Int32))
      If Not (Object.Equals(value, _T041_L002_階層ID)) Then
        _T041_L002_階層ID = value
        NotifyPropertyChanged(columnT041_L002_階層ID)
      End If
    End Set
  End Property

  ''' <summary>
  ''' Stored as Nullable(Of Int16), so the class code can be negative. Changing -1 to Nothing, or
  ''' the reverse, counts as a change and notifies.
  ''' </summary>
  Private _T041_I000_区分_Minus1_明細_5_共通基礎単価_6_共通損料単価 As System.Nullable(Of System.Int16)
  ''' <summary>
  '''   区分= Clsbld21.KOUJI_KBN.xxxx
  ''' </summary>
  Public Property T041_I000_区分_Minus1_明細_5_共通基礎単価_6_共通損料単価 As System.Nullable(Of System.Int16)
    Get
      Return _T041_I000_区分_Minus1_明細_5_共通基礎単価_6_共通損料単価
    End Get

    Set(ByVal value As System.Nullable(Of System.Int16))
      If Not (Object.Equals(value, _T041_I000_区分_Minus1_明細_5_共通基礎単価_6_共通損料単価)) Then
        _T041_I000_区分_Minus1_明細_5_共通基礎単価_6_共通損料単価 = value
        NotifyPropertyChanged(columnT041_I000_区分_Minus1_明細_5_共通基礎単価_6_共通損料単価)
      End If
    End Set
  End Property

  Private _T041_L004_区分行 As System.Nullable(Of System.Int32)
  ''' <summary>
  '''   区分行
  ''' </summary>
  Public Property T041_L004_区分行 As System.Nullable(Of System.Int32)
    Get
      Return _T041_L004_区分行
    End Get

    Set(ByVal value As System.Nullable(Of System.Int32))
      If Not (Object.Equals(value, _T041_L004_区分行)) Then
        _T041_L004_区分行 = value
        NotifyPropertyChanged(columnT041_L004_区分行)
      End If
    End Set
  End Property

  ''' <summary>
  ''' The key and data text fields start as String.Empty. Equality is ordinal, so "a" and "A" are
  ''' different values and switching between them notifies.
  ''' </summary>
  Private _T041_A001_Key1 As String = String.Empty
  ''' <summary>
  '''   キー1
  ''' </summary>
  Public Property T041_A001_Key1 As String
    Get
      Return _T041_A001_Key1
    End Get

    Set(ByVal value As String)
      If Not (Object.Equals(value, _T041_A001_Key1)) Then
        _T041_A001_Key1 = value
        NotifyPropertyChanged(columnT041_A001_Key1)
      End If
    End Set
  End Property

  Private _T041_A002_Key2 As String = String.Empty
  ''' <summary>
  '''   キー2
  ''' </summary>
  Public Property T041_A002_Key2 As String
    Get
      Return _T041_A002_Key2
    End Get

    Set(ByVal value As String)
      If Not (Object.Equals(value, _T041_A002_Key2)) Then
        _T041_A002_Key2 = value
        NotifyPropertyChanged(columnT041_A002_Key2)
      End If
    End Set
  End Property

  Private _T041_A003_Key3 As String = String.Empty
  ''' <summary>
  '''   キー3
  ''' </summary>
  Public Property T041_A003_Key3 As String
    Get
      Return _T041_A003_Key3
    End Get

    Set(ByVal value As String)
      If Not (Object.Equals(value, _T041_A003_Key3)) Then
        _T041_A003_Key3 = value
        NotifyPropertyChanged(columnT041_A003_Key3)
      End If
    End Set
  End Property

  Private _T041_A011_データ1 As String = String.Empty
  ''' <summary>
  '''   データ1
  ''' </summary>
  Public Property T041_A011_データ1 As String
    Get
      Return _T041_A011_データ1
    End Get

    Set(ByVal value As String)
      If Not (Object.Equals(value, _T041_A011_データ1)) Then
        _T041_A011_データ1 = value
        NotifyPropertyChanged(columnT041_A011_データ1)
      End If
    End Set
  End Property

  Private _T041_A012_データ2 As String = String.Empty
  ''' <summary>
  '''   データ2
  ''' </summary>
  Public Property T041_A012_データ2 As String
    Get
      Return _T041_A012_データ2
    End Get

    Set(ByVal value As String)
      If Not (Object.Equals(value, _T041_A012_データ2)) Then
        _T041_A012_データ2 = value
        NotifyPropertyChanged(columnT041_A012_データ2)
      End If
    End Set
  End Property

  Private _T041_A013_データ3 As String = String.Empty
  ''' <summary>
  '''   データ3
  ''' </summary>
  Public Property T041_A013_データ3 As String
    Get
      Return _T041_A013_データ3
    End Get

    Set(ByVal value As String)
      If Not (Object.Equals(value, _T041_A013_データ3)) Then
        _T041_A013_データ3 = value
        NotifyPropertyChanged(columnT041_A013_データ3)
      End If
    End Set
  End Property

  Private _T041_M010_データ4 As String = String.Empty
  ''' <summary>
  '''   データ4
  ''' </summary>
  Public Property T041_M010_データ4 As String
    Get
      Return _T041_M010_データ4
    End Get

    Set(ByVal value As String)
      If Not (Object.Equals(value, _T041_M010_データ4)) Then
        _T041_M010_データ4 = value
        NotifyPropertyChanged(columnT041_M010_データ4)
      End If
    End Set
  End Property

  ''' <summary>
  ''' The template byte array has no initializer and starts as Nothing. The property returns the
  ''' stored array itself, so callers that modify its contents change this row without raising any
  ''' event.
  ''' </summary>
  Private _T041_E010_テンプレート As Byte()
  ''' <summary>
  '''   テンプレート
  ''' </summary>
  Public Property T041_E010_テンプレート As Byte()
    Get
      Return _T041_E010_テンプレート
    End Get

    Set(ByVal value As Byte())
      ' For arrays, Object.Equals compares references, not contents. Assigning a new array with
      ' identical bytes raises PropertyChanged. Assigning the same array again after editing it in
      ' place raises nothing.
      If Not (Object.Equals(value, _T041_E010_テンプレート)) Then
        _T041_E010_テンプレート = value
        NotifyPropertyChanged(columnT041_E010_テンプレート)
      End If
    End Set
  End Property

  ''' <summary>
  ''' A spare text field. It is stored and notified like the other text fields, and no other member
  ''' here reads it.
  ''' </summary>
  Private _T041_M900_M_予備1 As String = String.Empty
  ''' <summary>
  '''   予備1
  ''' </summary>
  Public Property T041_M900_M_予備1 As String
    Get
      Return _T041_M900_M_予備1
    End Get

    Set(ByVal value As String)
      If Not (Object.Equals(value, _T041_M900_M_予備1)) Then
        _T041_M900_M_予備1 = value
        NotifyPropertyChanged(columnT041_M900_M_予備1)
      End If
    End Set
  End Property

End Class
