Option Strict Off
Option Explicit On


Namespace DataSet_SagyoTableAdapters
    
    Partial Public Class U030TableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overloads Overridable Function Insert(ByVal B000 As Global.System.Nullable(Of Byte), ByVal L000 As Global.System.Nullable(Of Integer), ByVal L001 As Global.System.Nullable(Of Integer), ByVal A008 As String, ByVal I000 As Global.System.Nullable(Of Short), ByVal A010 As String, ByVal A011 As String, ByVal A012 As String, ByVal A013 As String, ByVal A015 As String, ByVal A016 As String, ByVal A017 As String, ByVal A020 As String, ByVal A021 As String, ByVal A022 As String, ByVal A023 As String, ByVal A024 As String, ByVal A025 As String, ByVal A026 As String, ByVal A027 As String, ByVal A028 As String, ByVal A029 As String, ByVal A030 As String, ByVal A031 As String, ByVal A032 As String, ByVal A033 As String, ByVal A034 As String, ByVal A035 As String, ByVal C010 As Global.System.Nullable(Of Decimal), ByVal C011 As Global.System.Nullable(Of Decimal), ByVal C012 As Global.System.Nullable(Of Decimal), ByVal C013 As Global.System.Nullable(Of Decimal), ByVal C014 As Global.System.Nullable(Of Decimal), ByVal C015 As Global.System.Nullable(Of Decimal), ByVal D010 As Global.System.Nullable(Of Date), ByVal D011 As Global.System.Nullable(Of Date), ByVal D012 As Global.System.Nullable(Of Date), ByVal D013 As Global.System.Nullable(Of Date), ByVal D014 As Global.System.Nullable(Of Date), ByVal D015 As Global.System.Nullable(Of Date), ByVal D016 As Global.System.Nullable(Of Date), ByVal D017 As Global.System.Nullable(Of Date), ByVal D018 As Global.System.Nullable(Of Date), ByVal D019 As Global.System.Nullable(Of Date), ByVal D020 As Global.System.Nullable(Of Date), ByVal E010 As Byte(), ByVal I010 As Global.System.Nullable(Of Short), ByVal I011 As Global.System.Nullable(Of Short), ByVal I012 As Global.System.Nullable(Of Short), ByVal I013 As Global.System.Nullable(Of Short), ByVal I014 As Global.System.Nullable(Of Short), ByVal I015 As Global.System.Nullable(Of Short), ByVal I016 As Global.System.Nullable(Of Short), ByVal I017 As Global.System.Nullable(Of Short), ByVal I018 As Global.System.Nullable(Of Short), ByVal I019 As Global.System.Nullable(Of Short), ByVal L010 As Global.System.Nullable(Of Integer), ByVal L011 As Global.System.Nullable(Of Integer), ByVal L012 As Global.System.Nullable(Of Integer), ByVal L013 As Global.System.Nullable(Of Integer), ByVal L014 As Global.System.Nullable(Of Integer), ByVal L015 As Global.System.Nullable(Of Integer), ByVal L020 As Global.System.Nullable(Of Integer), ByVal L021 As Global.System.Nullable(Of Integer), ByVal L022 As Global.System.Nullable(Of Integer), ByVal L023 As Global.System.Nullable(Of Integer), ByVal L024 As Global.System.Nullable(Of Integer), ByVal L025 As Global.System.Nullable(Of Integer), ByVal L026 As Global.System.Nullable(Of Integer), ByVal L027 As Global.System.Nullable(Of Integer), ByVal L028 As Global.System.Nullable(Of Integer), ByVal L029 As Global.System.Nullable(Of Integer), ByVal M010 As String, ByVal M011 As String, ByVal M012 As String, ByVal M013 As String, ByVal M014 As String, ByVal M015 As String, ByVal Y010 As Boolean, ByVal Y011 As Boolean, ByVal Y012 As Boolean, ByVal Y013 As Boolean, ByVal M900 As String) As Integer
			If (B000.HasValue = true) Then
				Me.Adapter.InsertCommand.Parameters(0).Value = CType(B000.Value,Byte)
			Else
				Me.Adapter.InsertCommand.Parameters(0).Value = Global.System.DBNull.Value
			End If
			If (L000.HasValue = true) Then
				Me.Adapter.InsertCommand.Parameters(1).Value = CType(L000.Value,Integer)
			Else
				Me.Adapter.InsertCommand.Parameters(1).Value = Global.System.DBNull.Value
			End If
			If (L001.HasValue = true) Then
				Me.Adapter.InsertCommand.Parameters(2).Value = CType(L001.Value,Integer)
			Else
				Me.Adapter.InsertCommand.Parameters(2).Value = Global.System.DBNull.Value
			End If
			If (A008 Is Nothing) Then
				Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
			Else
				Me.Adapter.InsertCommand.Parameters(3).Value = CType(A008,String)
			End If
			If (I000.HasValue = true) Then
				Me.Adapter.InsertCommand.Parameters(4).Value = CType(I000.Value,Short)
			Else
				Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
			End If
			If (A010 Is Nothing) Then
				Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
			Else
				Me.Adapter.InsertCommand.Parameters(5).Value = CType(A010,String)
			End If
			If (A011 Is Nothing) Then
				Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
			Else
				Me.Adapter.InsertCommand.Parameters(6).Value = CType(A011,String)
			End If
			If (A012 Is Nothing) Then
				Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
			Else
				Me.Adapter.InsertCommand.Parameters(7).Value = CType(A012,String)
			End If
			If (A013 Is Nothing) Then
				Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
			Else
				Me.Adapter.InsertCommand.Parameters(8).Value = CType(A013,String)
			End If
			If (A015 Is Nothing) Then
				Me.Adapter.InsertCommand.Parameters(9).Value = Global.System.DBNull.Value
			Else
				Me.Adapter.InsertCommand.Parameters(9).Value = CType(A015,String)
			End If
			If (A016 Is Nothing) Then
				Me.Adapter.InsertCommand.Parameters(10).Value = Global.System.DBNull.Value
			Else
				Me.Adapter.InsertCommand.Parameters(10).Value = CType(A016,String)
			End If
			If (A017 Is Nothing) Then
				Me.Adapter.InsertCommand.Parameters(11).Value = Global.System.DBNull.Value
			Else
				Me.Adapter.InsertCommand.Parameters(11).Value = CType(A017,String)
			End If
			If (A020 Is Nothing) Then
				Me.Adapter.InsertCommand.Parameters(12).Value = Global.System.DBNull.Value
			Else
				Me.Adapter.InsertCommand.Parameters(12).Value = CType(A020,String)
			End If
			If (A021 Is Nothing) Then
				Me.Adapter.InsertCommand.Parameters(13).Value = Global.System.DBNull.Value
			Else
				Me.Adapter.InsertCommand.Parameters(13).Value = CType(A021,String)
			End If
			If (A022 Is Nothing) Then
				Me.Adapter.InsertCommand.Parameters(14).Value = Global.System.DBNull.Value
			Else
				Me.Adapter.InsertCommand.Parameters(14).Value = CType(A022,String)
			End If
			If (A023 Is Nothing) Then
				Me.Adapter.InsertCommand.Parameters(15).Value = Global.System.DBNull.Value
			Else
				Me.Adapter.InsertCommand.Parameters(15).Value = CType(A023,String)
			End If
			If (A024 Is Nothing) Then
				Me.Adapter.InsertCommand.Parameters(16).Value = Global.System.DBNull.Value
			Else
				Me.Adapter.InsertCommand.Parameters(16).Value = CType(A024,String)
			End If
			If (A025 Is Nothing) Then
				Me.Adapter.InsertCommand.Parameters(17).Value = Global.System.DBNull.Value
			Else
				Me.Adapter.InsertCommand.Parameters(17).Value = CType(A025,String)
			End If
			If (A026 Is Nothing) Then
				Me.Adapter.InsertCommand.Parameters(18).Value = Global.System.DBNull.Value
			Else
				Me.Adapter.InsertCommand.Parameters(18).Value = CType(A026,String)
			End If
			If (A027 Is Nothing) Then
				Me.Adapter.InsertCommand.Parameters(19).Value = Global.System.DBNull.Value
			Else
				Me.Adapter.InsertCommand.Parameters(19).Value = CType(A027,String)
			End If
			If (A028 Is Nothing) Then
				Me.Adapter.InsertCommand.Parameters(20).Value = Global.System.DBNull.Value
			Else
				Me.Adapter.InsertCommand.Parameters(20).Value = CType(A028,String)
			End If
			If (A029 Is Nothing) Then
				Me.Adapter.InsertCommand.Parameters(21).Value = Global.System.DBNull.Value
			Else
				Me.Adapter.InsertCommand.Parameters(21).Value = CType(A029,String)
			End If
			If (A030 Is Nothing) Then
				Me.Adapter.InsertCommand.Parameters(22).Value = Global.System.DBNull.Value
			Else
				Me.Adapter.InsertCommand.Parameters(22).Value = CType(A030,String)
			End If
			If (A031 Is Nothing) Then
				Me.Adapter.InsertCommand.Parameters(23).Value = Global.System.DBNull.Value
			Else
				Me.Adapter.InsertCommand.Parameters(23).Value = CType(A031,String)
			End If
			If (A032 Is Nothing) Then
				Me.Adapter.InsertCommand.Parameters(24).Value = Global.System.DBNull.Value
			Else
				Me.Adapter.InsertCommand.Parameters(24).Value = CType(A032,String)
			End If
			If (A033 Is Nothing) Then
				Me.Adapter.InsertCommand.Parameters(25).Value = Global.System.DBNull.Value
			Else
				Me.Adapter.InsertCommand.Parameters(25).Value = CType(A033,String)
			End If
			If (A034 Is Nothing) Then
				Me.Adapter.InsertCommand.Parameters(26).Value = Global.System.DBNull.Value
			Else
				Me.Adapter.InsertCommand.Parameters(26).Value = CType(A034,String)
			End If
			If (A035 Is Nothing) Then
				Me.Adapter.InsertCommand.Parameters(27).Value = Global.System.DBNull.Value
			Else
				Me.Adapter.InsertCommand.Parameters(27).Value = CType(A035,String)
			End If
			If (C010.HasValue = true) Then
				Me.Adapter.InsertCommand.Parameters(28).Value = CType(C010.Value,Decimal)
			Else
				Me.Adapter.InsertCommand.Parameters(28).Value = Global.System.DBNull.Value
			End If
			If (C011.HasValue = true) Then
				Me.Adapter.InsertCommand.Parameters(29).Value = CType(C011.Value,Decimal)
			Else
				Me.Adapter.InsertCommand.Parameters(29).Value = Global.System.DBNull.Value
			End If
			If (C012.HasValue = true) Then
				Me.Adapter.InsertCommand.Parameters(30).Value = CType(C012.Value,Decimal)
			Else
				Me.Adapter.InsertCommand.Parameters(30).Value = Global.System.DBNull.Value
			End If
			If (C013.HasValue = true) Then
				Me.Adapter.InsertCommand.Parameters(31).Value = CType(C013.Value,Decimal)
			Else
				Me.Adapter.InsertCommand.Parameters(31).Value = Global.System.DBNull.Value
			End If
			If (C014.HasValue = true) Then
				Me.Adapter.InsertCommand.Parameters(32).Value = CType(C014.Value,Decimal)
			Else
				Me.Adapter.InsertCommand.Parameters(32).Value = Global.System.DBNull.Value
			End If
			If (C015.HasValue = true) Then
				Me.Adapter.InsertCommand.Parameters(33).Value = CType(C015.Value,Decimal)
			Else
				Me.Adapter.InsertCommand.Parameters(33).Value = Global.System.DBNull.Value
			End If
			If (D010.HasValue = true) Then
				Me.Adapter.InsertCommand.Parameters(34).Value = CType(D010.Value,Date)
			Else
				Me.Adapter.InsertCommand.Parameters(34).Value = Global.System.DBNull.Value
			End If
			If (D011.HasValue = true) Then
				Me.Adapter.InsertCommand.Parameters(35).Value = CType(D011.Value,Date)
			Else
				Me.Adapter.InsertCommand.Parameters(35).Value = Global.System.DBNull.Value
			End If
			If (D012.HasValue = true) Then
				Me.Adapter.InsertCommand.Parameters(36).Value = CType(D012.Value,Date)
			Else
				Me.Adapter.InsertCommand.Parameters(36).Value = Global.System.DBNull.Value
			End If
			If (D013.HasValue = true) Then
				Me.Adapter.InsertCommand.Parameters(37).Value = CType(D013.Value,Date)
			Else
				Me.Adapter.InsertCommand.Parameters(37).Value = Global.System.DBNull.Value
			End If
			If (D014.HasValue = true) Then
				Me.Adapter.InsertCommand.Parameters(38).Value = CType(D014.Value,Date)
			Else
				Me.Adapter.InsertCommand.Parameters(38).Value = Global.System.DBNull.Value
			End If
			If (D015.HasValue = true) Then
				Me.Adapter.InsertCommand.Parameters(39).Value = CType(D015.Value,Date)
			Else
				Me.Adapter.InsertCommand.Parameters(39).Value = Global.System.DBNull.Value
			End If
			If (D016.HasValue = true) Then
				Me.Adapter.InsertCommand.Parameters(40).Value = CType(D016.Value,Date)
			Else
				Me.Adapter.InsertCommand.Parameters(40).Value = Global.System.DBNull.Value
			End If
			If (D017.HasValue = true) Then
				Me.Adapter.InsertCommand.Parameters(41).Value = CType(D017.Value,Date)
			Else
				Me.Adapter.InsertCommand.Parameters(41).Value = Global.System.DBNull.Value
			End If
			If (D018.HasValue = true) Then
				Me.Adapter.InsertCommand.Parameters(42).Value = CType(D018.Value,Date)
			Else
				Me.Adapter.InsertCommand.Parameters(42).Value = Global.System.DBNull.Value
			End If
			If (D019.HasValue = true) Then
				Me.Adapter.InsertCommand.Parameters(43).Value = CType(D019.Value,Date)
			Else
				Me.Adapter.InsertCommand.Parameters(43).Value = Global.System.DBNull.Value
			End If
			If (D020.HasValue = true) Then
				Me.Adapter.InsertCommand.Parameters(44).Value = CType(D020.Value,Date)
			Else
				Me.Adapter.InsertCommand.Parameters(44).Value = Global.System.DBNull.Value
			End If
			If (E010 Is Nothing) Then
				Me.Adapter.InsertCommand.Parameters(45).Value = Global.System.DBNull.Value
			Else
				Me.Adapter.InsertCommand.Parameters(45).Value = CType(E010,Byte())
			End If
			If (I010.HasValue = true) Then
				Me.Adapter.InsertCommand.Parameters(46).Value = CType(I010.Value,Short)
			Else
				Me.Adapter.InsertCommand.Parameters(46).Value = Global.System.DBNull.Value
			End If
			If (I011.HasValue = true) Then
				Me.Adapter.InsertCommand.Parameters(47).Value = CType(I011.Value,Short)
			Else
				Me.Adapter.InsertCommand.Parameters(47).Value = Global.System.DBNull.Value
			End If
			If (I012.HasValue = true) Then
				Me.Adapter.InsertCommand.Parameters(48).Value = CType(I012.Value,Short)
			Else
				Me.Adapter.InsertCommand.Parameters(48).Value = Global.System.DBNull.Value
			End If
			If (I013.HasValue = true) Then
				Me.Adapter.InsertCommand.Parameters(49).Value = CType(I013.Value,Short)
			Else
				Me.Adapter.InsertCommand.Parameters(49).Value = Global.System.DBNull.Value
			End If
			If (I014.HasValue = true) Then
				Me.Adapter.InsertCommand.Parameters(50).Value = CType(I014.Value,Short)
			Else
				Me.Adapter.InsertCommand.Parameters(50).Value = Global.System.DBNull.Value
			End If
			If (I015.HasValue = true) Then
				Me.Adapter.InsertCommand.Parameters(51).Value = CType(I015.Value,Short)
			Else
				Me.Adapter.InsertCommand.Parameters(51).Value = Global.System.DBNull.Value
			End If
			If (I016.HasValue = true) Then
				Me.Adapter.InsertCommand.Parameters(52).Value = CType(I016.Value,Short)
			Else
				Me.Adapter.InsertCommand.Parameters(52).Value = Global.System.DBNull.Value
			End If
			If (I017.HasValue = true) Then
				Me.Adapter.InsertCommand.Parameters(53).Value = CType(I017.Value,Short)
			Else
				Me.Adapter.InsertCommand.Parameters(53).Value = Global.System.DBNull.Value
			End If
			If (I018.HasValue = true) Then
				Me.Adapter.InsertCommand.Parameters(54).Value = CType(I018.Value,Short)
			Else
				Me.Adapter.InsertCommand.Parameters(54).Value = Global.System.DBNull.Value
			End If
			If (I019.HasValue = true) Then
				Me.Adapter.InsertCommand.Parameters(55).Value = CType(I019.Value,Short)
			Else
				Me.Adapter.InsertCommand.Parameters(55).Value = Global.System.DBNull.Value
			End If
			If (L010.HasValue = true) Then
				Me.Adapter.InsertCommand.Parameters(56).Value = CType(L010.Value,Integer)
			Else
				Me.Adapter.InsertCommand.Parameters(56).Value = Global.System.DBNull.Value
			End If
			If (L011.HasValue = true) Then
				Me.Adapter.InsertCommand.Parameters(57).Value = CType(L011.Value,Integer)
			Else
				Me.Adapter.InsertCommand.Parameters(57).Value = Global.System.DBNull.Value
			End If
			If (L012.HasValue = true) Then
				Me.Adapter.InsertCommand.Parameters(58).Value = CType(L012.Value,Integer)
			Else
				Me.Adapter.InsertCommand.Parameters(58).Value = Global.System.DBNull.Value
			End If
			If (L013.HasValue = true) Then
				Me.Adapter.InsertCommand.Parameters(59).Value = CType(L013.Value,Integer)
			Else
				Me.Adapter.InsertCommand.Parameters(59).Value = Global.System.DBNull.Value
			End If
			If (L014.HasValue = true) Then
				Me.Adapter.InsertCommand.Parameters(60).Value = CType(L014.Value,Integer)
			Else
				Me.Adapter.InsertCommand.Parameters(60).Value = Global.System.DBNull.Value
			End If
			If (L015.HasValue = true) Then
				Me.Adapter.InsertCommand.Parameters(61).Value = CType(L015.Value,Integer)
			Else
				Me.Adapter.InsertCommand.Parameters(61).Value = Global.System.DBNull.Value
			End If
			If (L020.HasValue = true) Then
				Me.Adapter.InsertCommand.Parameters(62).Value = CType(L020.Value,Integer)
			Else
				Me.Adapter.InsertCommand.Parameters(62).Value = Global.System.DBNull.Value
			End If
			If (L021.HasValue = true) Then
				Me.Adapter.InsertCommand.Parameters(63).Value = CType(L021.Value,Integer)
			Else
				Me.Adapter.InsertCommand.Parameters(63).Value = Global.System.DBNull.Value
			End If
			If (L022.HasValue = true) Then
				Me.Adapter.InsertCommand.Parameters(64).Value = CType(L022.Value,Integer)
			Else
				Me.Adapter.InsertCommand.Parameters(64).Value = Global.System.DBNull.Value
			End If
			If (L023.HasValue = true) Then
				Me.Adapter.InsertCommand.Parameters(65).Value = CType(L023.Value,Integer)
			Else
				Me.Adapter.InsertCommand.Parameters(65).Value = Global.System.DBNull.Value
			End If
			If (L024.HasValue = true) Then
				Me.Adapter.InsertCommand.Parameters(66).Value = CType(L024.Value,Integer)
			Else
				Me.Adapter.InsertCommand.Parameters(66).Value = Global.System.DBNull.Value
			End If
			If (L025.HasValue = true) Then
				Me.Adapter.InsertCommand.Parameters(67).Value = CType(L025.Value,Integer)
			Else
				Me.Adapter.InsertCommand.Parameters(67).Value = Global.System.DBNull.Value
			End If
			If (L026.HasValue = true) Then
				Me.Adapter.InsertCommand.Parameters(68).Value = CType(L026.Value,Integer)
			Else
				Me.Adapter.InsertCommand.Parameters(68).Value = Global.System.DBNull.Value
			End If
			If (L027.HasValue = true) Then
				Me.Adapter.InsertCommand.Parameters(69).Value = CType(L027.Value,Integer)
			Else
				Me.Adapter.InsertCommand.Parameters(69).Value = Global.System.DBNull.Value
			End If
			If (L028.HasValue = true) Then
				Me.Adapter.InsertCommand.Parameters(70).Value = CType(L028.Value,Integer)
			Else
				Me.Adapter.InsertCommand.Parameters(70).Value = Global.System.DBNull.Value
			End If
			If (L029.HasValue = true) Then
				Me.Adapter.InsertCommand.Parameters(71).Value = CType(L029.Value,Integer)
			Else
				Me.Adapter.InsertCommand.Parameters(71).Value = Global.System.DBNull.Value
			End If
			If (M010 Is Nothing) Then
				Me.Adapter.InsertCommand.Parameters(72).Value = Global.System.DBNull.Value
			Else
				Me.Adapter.InsertCommand.Parameters(72).Value = CType(M010,String)
			End If
			If (M011 Is Nothing) Then
				Me.Adapter.InsertCommand.Parameters(73).Value = Global.System.DBNull.Value
			Else
				Me.Adapter.InsertCommand.Parameters(73).Value = CType(M011,String)
			End If
			If (M012 Is Nothing) Then
				Me.Adapter.InsertCommand.Parameters(74).Value = Global.System.DBNull.Value
			Else
				Me.Adapter.InsertCommand.Parameters(74).Value = CType(M012,String)
			End If
			If (M013 Is Nothing) Then
				Me.Adapter.InsertCommand.Parameters(75).Value = Global.System.DBNull.Value
			Else
				Me.Adapter.InsertCommand.Parameters(75).Value = CType(M013,String)
			End If
			If (M014 Is Nothing) Then
				Me.Adapter.InsertCommand.Parameters(76).Value = Global.System.DBNull.Value
			Else
				Me.Adapter.InsertCommand.Parameters(76).Value = CType(M014,String)
			End If
			If (M015 Is Nothing) Then
				Me.Adapter.InsertCommand.Parameters(77).Value = Global.System.DBNull.Value
			Else
				Me.Adapter.InsertCommand.Parameters(77).Value = CType(M015,String)
			End If
			Me.Adapter.InsertCommand.Parameters(78).Value = CType(Y010,Boolean)
			Me.Adapter.InsertCommand.Parameters(79).Value = CType(Y011,Boolean)
			Me.Adapter.InsertCommand.Parameters(80).Value = CType(Y012,Boolean)
			Me.Adapter.InsertCommand.Parameters(81).Value = CType(Y013,Boolean)
			If (M900 Is Nothing) Then
				Me.Adapter.InsertCommand.Parameters(82).Value = Global.System.DBNull.Value
			Else
				Me.Adapter.InsertCommand.Parameters(82).Value = CType(M900,String)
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
