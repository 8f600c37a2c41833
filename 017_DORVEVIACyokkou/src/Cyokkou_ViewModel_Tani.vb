' Keeps the shared T410 table of the application's DataSet_Sonota and a list of Row_T410 wrappers
' in step, in both directions. GetList_T410 builds one wrapper per table row and subscribes to its
' PropertyChanged, and the constructor subscribes to the table's ColumnChanged. The
' _blnT410_Action flag chooses the direction: while True, table edits are copied into the
' wrappers; while False, wrapper edits are copied into the table. Because of this, a copy made by
' one handler is not echoed back by the other.
Imports System.Windows
Imports DalvoNor
Imports DalvoNor.Model

Public Class Cyokkou_ViewModel_Tani
    Inherits FenleTra.ViewModel.ViewModel_Base
    ''' <summary>
    ''' This and _dsSonota are read from Application.Current.Properties with TryCast, so a missing
    ''' or mistyped entry leaves Nothing; for _dsSonota, the constructor's AddHandler then fails and
    ''' is logged.
    ''' </summary>
    Private _Global_Variable As Model.Global_Variable = TryCast(Application.Current.Properties("variable"), Model.Global_Variable)
    Private __lstT410 As New List(Of Model.Row_T410)
    Property _lstT410() As List(Of Model.Row_T410)
        Set(value As List(Of Model.Row_T410))
            __lstT410 = value
        End Set
        Get
            Return __lstT410
        End Get
    End Property
    ''' <summary>
    ''' Direction flag read by both sync handlers; it starts False, so wrapper edits flow into the
    ''' table until a caller sets it.
    ''' </summary>
    Private __blnT410_Action As Boolean = False
    Property _blnT410_Action() As Boolean
        Set(value As Boolean)
            __blnT410_Action = value
        End Set
        Get
            Return __blnT410_Action
        End Get
    End Property
    Public _dsSonota As DataSet_Sonota = TryCast(Application.Current.Properties("dataset_sonota"), DataSet_Sonota)
    Sub New()
        Try
            AddHandler _dsSonota.T410.ColumnChanged, AddressOf T410_ColumnChanged
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)
        End Try
    End Sub
    ''' <summary>
    ''' Wrappers are appended and _lstT410 is not cleared here, so a second call gives each row two
    ''' wrappers and two subscriptions. Returns False for an empty table or an exception.
    ''' </summary>
    Public Function GetList_T410() As Boolean
        Try
            ' Built on every call but used only when the table is still empty.
            Dim dm As Model.DataManager_Sonota = New Model.DataManager_Sonota(_Global_Variable.CS_Sonota)
            ' A table that already has rows is wrapped as it is, without a reload.
            If _dsSonota.T410.Count = 0 Then
                If dm.T410_Fill(_dsSonota, False) = True Then
                    If _dsSonota.T410 Is Nothing Then
                        Return False
                    Else
                        Dim dt As DataSet_Sonota.T410DataTable = _dsSonota.T410
                        If dt.Count > 0 Then
                            For Each dp As DataSet_Sonota.T410Row In dt
                                Dim r410 As New Model.Row_T410
                                ' Null columns become 0 or an empty string in the wrapper.
                                If dp.IsB000_制御Null = True Then
                                    r410.B000_制御 = 0
                                Else
                                    r410.B000_制御 = dp.B000_制御
                                End If
                                r410.L000_ID = dp.L000_ID
                                If dp.IsA010_単位Null = True Then
                                    r410.A010_単位 = String.Empty
                                Else
                                    r410.A010_単位 = dp.A010_単位
                                End If
                                If dp.IsM900_M_予備1Null = True Then
                                    r410.M900_M_予備1 = String.Empty
                                Else
                                    r410.M900_M_予備1 = dp.M900_M_予備1
                                End If

                                ' Subscribing after the fields are set keeps these initial
                                ' assignments from being written back to the table.
                                AddHandler r410.PropertyChanged, AddressOf row_T410_PropertyChanged
                                _lstT410.Add(r410)
                            Next
                            Return True
                        Else
                            Return False
                        End If
                    End If
                Else
                    ' A failed fill still returns True, with no wrappers added.
                    Return True
                End If
            Else
                If _dsSonota.T410 Is Nothing Then
                    Return False
                Else
                    Dim dt As DataSet_Sonota.T410DataTable = _dsSonota.T410
                    If dt.Count > 0 Then
                        For Each dp As DataSet_Sonota.T410Row In dt
                            Dim r410 As New Model.Row_T410
                            If dp.IsB000_制御Null = True Then
                                r410.B000_制御 = 0
                            Else
                                r410.B000_制御 = dp.B000_制御
                            End If
                            r410.L000_ID = dp.L000_ID
                            If dp.IsA010_単位Null = True Then
                                r410.A010_単位 = String.Empty
                            Else
                                r410.A010_単位 = dp.A010_単位
                            End If
                            If dp.IsM900_M_予備1Null = True Then
                                r410.M900_M_予備1 = String.Empty
                            Else
                                r410.M900_M_予備1 = dp.M900_M_予備1
                            End If
                            AddHandler r410.PropertyChanged, AddressOf row_T410_PropertyChanged
                            _lstT410.Add(r410)
                        Next
                        Return True
                    Else
                        Return False
                    End If
                End If
            End If

        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' ColumnChanged fires with the new value already in the row, and the wrapper is found by the
    ''' row's current ID. When no wrapper matches, r410 is Nothing and the assignment throws into
    ''' the Catch, as does reading a null typed column.
    ''' </summary>
    Public Sub T410_ColumnChanged(ByVal sender As Object, e As DataColumnChangeEventArgs)
        Try
            If _blnT410_Action = True Then
                Dim dt As DataSet_Sonota.T410DataTable = TryCast(sender, DataSet_Sonota.T410DataTable)
                Dim dr As DataSet_Sonota.T410Row = TryCast(e.Row, DataSet_Sonota.T410Row)
                Dim dc As DataColumn = e.Column
                Dim r410 As Model.Row_T410 = _lstT410.Find(Function(a) a.L000_ID = dr.L000_ID)
                If dc.ColumnName = dt.L000_IDColumn.ColumnName Then r410 = _lstT410.Find(Function(a) a.L000_ID.Equals(dr(dc, DataRowVersion.Current)))
                Select Case dc.ColumnName
                    Case dt.B000_制御Column.ColumnName
                        r410.B000_制御 = dr.B000_制御
                    Case dt.L000_IDColumn.ColumnName
                        r410.L000_ID = dr.L000_ID
                    Case dt.A010_単位Column.ColumnName
                        r410.A010_単位 = dr.A010_単位
                    Case dt.M900_M_予備1Column.ColumnName
                        r410.M900_M_予備1 = dr.M900_M_予備1
                End Select
                r410 = Nothing
            End If
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)
        End Try

    End Sub

    ''' <summary>
    ''' Runs only while the flag is False, so a PropertyChanged raised when T410_ColumnChanged sets
    ''' a wrapper with the flag True is not written back.
    ''' </summary>
    Public Sub row_T410_PropertyChanged(sender As Object, e As System.ComponentModel.PropertyChangedEventArgs)
        Try
            If _blnT410_Action = False Then
                Dim r410 As Model.Row_T410 = TryCast(sender, Model.Row_T410)
                ' The row is found by primary key, or for an ID edit by the row whose ID no wrapper
                ' holds. A wrapper whose ID has no row gives Nothing, and the write lands in the Catch.
                Dim dr As DataSet_Sonota.T410Row = _dsSonota.T410.FindByL000_ID(r410.L000_ID.Value)
                If e.PropertyName = "L000_ID" Then dr = _dsSonota.T410.FirstOrDefault(Function(x) x.RowState <> DataRowState.Deleted AndAlso Not _lstT410.Exists(Function(a) a.L000_ID = x.L000_ID))
                Select Case e.PropertyName
                    Case "B000_制御"
                        ' .Value on an empty B000_制御 or L000_ID throws into the Catch, leaving the
                        ' row unchanged.
                        dr.B000_制御 = r410.B000_制御.Value
                    Case "L000_ID"
                        ' With several unmatched rows, the ID goes to the first one in table
                        ' order.
                        dr.L000_ID = r410.L000_ID.Value
                    Case "A010_単位"
                        dr.A010_単位 = r410.A010_単位
                    Case "M900_M_予備1"
                        dr.M900_M_予備1 = r410.M900_M_予備1
                End Select
                dr = Nothing
                r410 = Nothing
            End If
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1, Nothing, Nothing, Nothing)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)
        End Try

    End Sub


End Class
