Namespace DataSet_G2TableAdapters
    
    Partial Public Class t_0040TableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overloads Overridable Function Insert(ByVal tin000 As Global.System.Nullable(Of Byte), ByVal int000 As Global.System.Nullable(Of Integer), ByVal tin001 As Global.System.Nullable(Of Byte), ByVal int001 As Global.System.Nullable(Of Integer), ByVal int002 As Global.System.Nullable(Of Integer), ByVal tin010 As Global.System.Nullable(Of Byte), ByVal tin011 As Global.System.Nullable(Of Byte), ByVal tin012 As Global.System.Nullable(Of Byte), ByVal tin013 As Global.System.Nullable(Of Byte), ByVal tin014 As Global.System.Nullable(Of Byte), ByVal mon010 As Global.System.Nullable(Of Decimal), ByVal mon011 As Global.System.Nullable(Of Decimal), ByVal mon012 As Global.System.Nullable(Of Decimal), ByVal mon013 As Global.System.Nullable(Of Decimal), ByVal mon014 As Global.System.Nullable(Of Decimal), ByVal mon015 As Global.System.Nullable(Of Decimal), ByVal mon016 As Global.System.Nullable(Of Decimal), ByVal mon017 As Global.System.Nullable(Of Decimal), ByVal mon018 As Global.System.Nullable(Of Decimal), ByVal mon019 As Global.System.Nullable(Of Decimal), ByVal dat010 As Global.System.Nullable(Of Date), ByVal dat011 As Global.System.Nullable(Of Date), ByVal dat012 As Global.System.Nullable(Of Date), ByVal dat013 As Global.System.Nullable(Of Date), ByVal dat014 As Global.System.Nullable(Of Date), ByVal sin010 As Global.System.Nullable(Of Short), ByVal sin011 As Global.System.Nullable(Of Short), ByVal sin012 As Global.System.Nullable(Of Short), ByVal sin013 As Global.System.Nullable(Of Short), ByVal sin014 As Global.System.Nullable(Of Short), ByVal int010 As Global.System.Nullable(Of Integer), ByVal int011 As Global.System.Nullable(Of Integer), ByVal int012 As Global.System.Nullable(Of Integer), ByVal int013 As Global.System.Nullable(Of Integer), ByVal int014 As Global.System.Nullable(Of Integer), ByVal vch010 As String, ByVal vch011 As String, ByVal vch012 As String, ByVal vch013 As String, ByVal vch014 As String, ByVal vch015 As String, ByVal vch016 As String, ByVal vch017 As String, ByVal vch018 As String, ByVal vch019 As String, ByVal vch020 As String, ByVal vch021 As String, ByVal vch022 As String, ByVal vch023 As String, ByVal vch024 As String, ByVal tex010 As String, ByVal tex011 As String, ByVal tex012 As String, ByVal tex013 As String, ByVal tex014 As String, ByVal rea010 As Global.System.Nullable(Of Single), ByVal rea011 As Global.System.Nullable(Of Single), ByVal rea012 As Global.System.Nullable(Of Single), ByVal rea013 As Global.System.Nullable(Of Single), ByVal rea014 As Global.System.Nullable(Of Single)) As Integer
            If (tin000.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(0).Value = CType(tin000.Value,Byte)
            Else
                Me.Adapter.InsertCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (int000.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(1).Value = CType(int000.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (tin001.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(tin001.Value,Byte)
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (int001.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(int001.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            If (int002.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(int002.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (tin010.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(tin010.Value,Byte)
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
            End If
            If (tin011.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(tin011.Value,Byte)
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (tin012.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(tin012.Value,Byte)
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
            End If
            If (tin013.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(tin013.Value,Byte)
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
            End If
            If (tin014.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(9).Value = CType(tin014.Value,Byte)
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = Global.System.DBNull.Value
            End If
            If (mon010.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(mon010.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = Global.System.DBNull.Value
            End If
            If (mon011.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(11).Value = CType(mon011.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(11).Value = Global.System.DBNull.Value
            End If
            If (mon012.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(12).Value = CType(mon012.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(12).Value = Global.System.DBNull.Value
            End If
            If (mon013.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(13).Value = CType(mon013.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(13).Value = Global.System.DBNull.Value
            End If
            If (mon014.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(14).Value = CType(mon014.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(14).Value = Global.System.DBNull.Value
            End If
            If (mon015.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(15).Value = CType(mon015.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(15).Value = Global.System.DBNull.Value
            End If
            If (mon016.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(16).Value = CType(mon016.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(16).Value = Global.System.DBNull.Value
            End If
            If (mon017.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(17).Value = CType(mon017.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(17).Value = Global.System.DBNull.Value
            End If
            If (mon018.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(18).Value = CType(mon018.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(18).Value = Global.System.DBNull.Value
            End If
            If (mon019.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(19).Value = CType(mon019.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(19).Value = Global.System.DBNull.Value
            End If
            If (dat010.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(20).Value = CType(dat010.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(20).Value = Global.System.DBNull.Value
            End If
            If (dat011.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(21).Value = CType(dat011.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(21).Value = Global.System.DBNull.Value
            End If
            If (dat012.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(22).Value = CType(dat012.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(22).Value = Global.System.DBNull.Value
            End If
            If (dat013.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(23).Value = CType(dat013.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(23).Value = Global.System.DBNull.Value
            End If
            If (dat014.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(24).Value = CType(dat014.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(24).Value = Global.System.DBNull.Value
            End If
            If (sin010.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(25).Value = CType(sin010.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(25).Value = Global.System.DBNull.Value
            End If
            If (sin011.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(26).Value = CType(sin011.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(26).Value = Global.System.DBNull.Value
            End If
            If (sin012.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(27).Value = CType(sin012.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(27).Value = Global.System.DBNull.Value
            End If
            If (sin013.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(28).Value = CType(sin013.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(28).Value = Global.System.DBNull.Value
            End If
            If (sin014.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(29).Value = CType(sin014.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(29).Value = Global.System.DBNull.Value
            End If
            If (int010.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(30).Value = CType(int010.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(30).Value = Global.System.DBNull.Value
            End If
            If (int011.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(31).Value = CType(int011.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(31).Value = Global.System.DBNull.Value
            End If
            If (int012.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(32).Value = CType(int012.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(32).Value = Global.System.DBNull.Value
            End If
            If (int013.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(33).Value = CType(int013.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(33).Value = Global.System.DBNull.Value
            End If
            If (int014.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(34).Value = CType(int014.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(34).Value = Global.System.DBNull.Value
            End If
            If (vch010 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(35).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(35).Value = CType(vch010,String)
            End If
            If (vch011 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(36).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(36).Value = CType(vch011,String)
            End If
            If (vch012 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(37).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(37).Value = CType(vch012,String)
            End If
            If (vch013 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(38).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(38).Value = CType(vch013,String)
            End If
            If (vch014 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(39).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(39).Value = CType(vch014,String)
            End If
            If (vch015 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(40).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(40).Value = CType(vch015,String)
            End If
            If (vch016 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(41).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(41).Value = CType(vch016,String)
            End If
            If (vch017 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(42).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(42).Value = CType(vch017,String)
            End If
            If (vch018 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(43).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(43).Value = CType(vch018,String)
            End If
            If (vch019 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(44).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(44).Value = CType(vch019,String)
            End If
            If (vch020 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(45).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(45).Value = CType(vch020,String)
            End If
            If (vch021 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(46).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(46).Value = CType(vch021,String)
            End If
            If (vch022 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(47).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(47).Value = CType(vch022,String)
            End If
            If (vch023 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(48).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(48).Value = CType(vch023,String)
            End If
            If (vch024 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(49).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(49).Value = CType(vch024,String)
            End If
            If (tex010 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(50).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(50).Value = CType(tex010,String)
            End If
            If (tex011 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(51).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(51).Value = CType(tex011,String)
            End If
            If (tex012 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(52).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(52).Value = CType(tex012,String)
            End If
            If (tex013 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(53).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(53).Value = CType(tex013,String)
            End If
            If (tex014 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(54).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(54).Value = CType(tex014,String)
            End If
            If (rea010.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(55).Value = CType(rea010.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(55).Value = Global.System.DBNull.Value
            End If
            If (rea011.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(56).Value = CType(rea011.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(56).Value = Global.System.DBNull.Value
            End If
            If (rea012.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(57).Value = CType(rea012.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(57).Value = Global.System.DBNull.Value
            End If
            If (rea013.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(58).Value = CType(rea013.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(58).Value = Global.System.DBNull.Value
            End If
            If (rea014.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(59).Value = CType(rea014.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(59).Value = Global.System.DBNull.Value
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.InsertCommand.Connection.State
            If ((Me.Adapter.InsertCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.InsertCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.InsertCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.InsertCommand.Connection.Close
                End If
            End Try
        End Function
        
    End Class
    
End Namespace
