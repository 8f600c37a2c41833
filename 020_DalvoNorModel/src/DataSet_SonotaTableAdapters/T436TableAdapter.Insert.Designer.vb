Option Strict Off
Option Explicit On

Namespace DataSet_SonotaTableAdapters
    
    Partial Public Class T436TableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overloads Overridable Function Insert( _
                    ByVal B000 As Global.System.Nullable(Of Byte),  _
                    ByVal L000 As Global.System.Nullable(Of Integer),  _
                    ByVal L001 As Global.System.Nullable(Of Integer),  _
                    ByVal L002 As Global.System.Nullable(Of Integer),  _
                    ByVal L003 As Global.System.Nullable(Of Integer),  _
                    ByVal L004 As Global.System.Nullable(Of Integer),  _
                    ByVal A006 As String,  _
                    ByVal A007 As String,  _
                    ByVal A008 As String,  _
                    ByVal A010 As String,  _
                    ByVal L010 As Global.System.Nullable(Of Integer),  _
                    ByVal M010 As String,  _
                    ByVal I100 As Global.System.Nullable(Of Short),  _
                    ByVal I101 As Global.System.Nullable(Of Short),  _
                    ByVal I102 As Global.System.Nullable(Of Short),  _
                    ByVal I103 As Global.System.Nullable(Of Short),  _
                    ByVal I104 As Global.System.Nullable(Of Short),  _
                    ByVal I105 As Global.System.Nullable(Of Short),  _
                    ByVal I106 As Global.System.Nullable(Of Short),  _
                    ByVal I107 As Global.System.Nullable(Of Short),  _
                    ByVal I108 As Global.System.Nullable(Of Short),  _
                    ByVal I109 As Global.System.Nullable(Of Short),  _
                    ByVal I110 As Global.System.Nullable(Of Short),  _
                    ByVal I111 As Global.System.Nullable(Of Short),  _
                    ByVal I112 As Global.System.Nullable(Of Short),  _
                    ByVal I113 As Global.System.Nullable(Of Short),  _
                    ByVal I114 As Global.System.Nullable(Of Short),  _
                    ByVal I130 As Global.System.Nullable(Of Short),  _
                    ByVal I200 As Global.System.Nullable(Of Short),  _
                    ByVal I201 As Global.System.Nullable(Of Short),  _
                    ByVal I202 As Global.System.Nullable(Of Short),  _
                    ByVal I203 As Global.System.Nullable(Of Short),  _
                    ByVal I204 As Global.System.Nullable(Of Short),  _
                    ByVal I205 As Global.System.Nullable(Of Short),  _
                    ByVal I206 As Global.System.Nullable(Of Short),  _
                    ByVal I207 As Global.System.Nullable(Of Short),  _
                    ByVal I208 As Global.System.Nullable(Of Short),  _
                    ByVal I209 As Global.System.Nullable(Of Short),  _
                    ByVal I210 As Global.System.Nullable(Of Short),  _
                    ByVal I211 As Global.System.Nullable(Of Short),  _
                    ByVal I212 As Global.System.Nullable(Of Short),  _
                    ByVal I213 As Global.System.Nullable(Of Short),  _
                    ByVal I214 As Global.System.Nullable(Of Short),  _
                    ByVal I230 As Global.System.Nullable(Of Short),  _
                    ByVal I310 As Global.System.Nullable(Of Short),  _
                    ByVal I320 As Global.System.Nullable(Of Short),  _
                    ByVal I321 As Global.System.Nullable(Of Short),  _
                    ByVal I330 As Global.System.Nullable(Of Short),  _
                    ByVal I331 As Global.System.Nullable(Of Short),  _
                    ByVal I340 As Global.System.Nullable(Of Short),  _
                    ByVal I341 As Global.System.Nullable(Of Short),  _
                    ByVal I342 As Global.System.Nullable(Of Short),  _
                    ByVal I343 As Global.System.Nullable(Of Short),  _
                    ByVal I350 As Global.System.Nullable(Of Short),  _
                    ByVal I351 As Global.System.Nullable(Of Short),  _
                    ByVal I352 As Global.System.Nullable(Of Short),  _
                    ByVal I353 As Global.System.Nullable(Of Short),  _
                    ByVal I360 As Global.System.Nullable(Of Short),  _
                    ByVal I361 As Global.System.Nullable(Of Short),  _
                    ByVal I362 As Global.System.Nullable(Of Short),  _
                    ByVal I363 As Global.System.Nullable(Of Short),  _
                    ByVal I364 As Global.System.Nullable(Of Short),  _
                    ByVal I370 As Global.System.Nullable(Of Short),  _
                    ByVal I371 As Global.System.Nullable(Of Short),  _
                    ByVal I372 As Global.System.Nullable(Of Short),  _
                    ByVal I373 As Global.System.Nullable(Of Short),  _
                    ByVal I380 As Global.System.Nullable(Of Short),  _
                    ByVal I381 As Global.System.Nullable(Of Short),  _
                    ByVal I382 As Global.System.Nullable(Of Short),  _
                    ByVal I383 As Global.System.Nullable(Of Short),  _
                    ByVal I390 As Global.System.Nullable(Of Short),  _
                    ByVal I391 As Global.System.Nullable(Of Short),  _
                    ByVal I392 As Global.System.Nullable(Of Short),  _
                    ByVal I393 As Global.System.Nullable(Of Short),  _
                    ByVal I400 As Global.System.Nullable(Of Short),  _
                    ByVal I510 As Global.System.Nullable(Of Short),  _
                    ByVal I710 As Global.System.Nullable(Of Short),  _
                    ByVal I720 As Global.System.Nullable(Of Short),  _
                    ByVal M900 As String) As Integer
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
            If (L002.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(L002.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            If (L003.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(L003.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (L004.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(L004.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
            End If
            If (A006 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(A006,String)
            End If
            If (A007 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(A007,String)
            End If
            If (A008 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(A008,String)
            End If
            If (A010 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(9).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = CType(A010,String)
            End If
            If (L010.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(L010.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = Global.System.DBNull.Value
            End If
            If (M010 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(11).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(11).Value = CType(M010,String)
            End If
            If (I100.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(12).Value = CType(I100.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(12).Value = Global.System.DBNull.Value
            End If
            If (I101.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(13).Value = CType(I101.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(13).Value = Global.System.DBNull.Value
            End If
            If (I102.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(14).Value = CType(I102.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(14).Value = Global.System.DBNull.Value
            End If
            If (I103.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(15).Value = CType(I103.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(15).Value = Global.System.DBNull.Value
            End If
            If (I104.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(16).Value = CType(I104.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(16).Value = Global.System.DBNull.Value
            End If
            If (I105.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(17).Value = CType(I105.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(17).Value = Global.System.DBNull.Value
            End If
            If (I106.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(18).Value = CType(I106.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(18).Value = Global.System.DBNull.Value
            End If
            If (I107.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(19).Value = CType(I107.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(19).Value = Global.System.DBNull.Value
            End If
            If (I108.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(20).Value = CType(I108.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(20).Value = Global.System.DBNull.Value
            End If
            If (I109.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(21).Value = CType(I109.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(21).Value = Global.System.DBNull.Value
            End If
            If (I110.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(22).Value = CType(I110.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(22).Value = Global.System.DBNull.Value
            End If
            If (I111.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(23).Value = CType(I111.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(23).Value = Global.System.DBNull.Value
            End If
            If (I112.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(24).Value = CType(I112.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(24).Value = Global.System.DBNull.Value
            End If
            If (I113.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(25).Value = CType(I113.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(25).Value = Global.System.DBNull.Value
            End If
            If (I114.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(26).Value = CType(I114.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(26).Value = Global.System.DBNull.Value
            End If
            If (I130.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(27).Value = CType(I130.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(27).Value = Global.System.DBNull.Value
            End If
            If (I200.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(28).Value = CType(I200.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(28).Value = Global.System.DBNull.Value
            End If
            If (I201.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(29).Value = CType(I201.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(29).Value = Global.System.DBNull.Value
            End If
            If (I202.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(30).Value = CType(I202.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(30).Value = Global.System.DBNull.Value
            End If
            If (I203.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(31).Value = CType(I203.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(31).Value = Global.System.DBNull.Value
            End If
            If (I204.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(32).Value = CType(I204.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(32).Value = Global.System.DBNull.Value
            End If
            If (I205.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(33).Value = CType(I205.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(33).Value = Global.System.DBNull.Value
            End If
            If (I206.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(34).Value = CType(I206.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(34).Value = Global.System.DBNull.Value
            End If
            If (I207.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(35).Value = CType(I207.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(35).Value = Global.System.DBNull.Value
            End If
            If (I208.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(36).Value = CType(I208.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(36).Value = Global.System.DBNull.Value
            End If
            If (I209.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(37).Value = CType(I209.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(37).Value = Global.System.DBNull.Value
            End If
            If (I210.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(38).Value = CType(I210.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(38).Value = Global.System.DBNull.Value
            End If
            If (I211.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(39).Value = CType(I211.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(39).Value = Global.System.DBNull.Value
            End If
            If (I212.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(40).Value = CType(I212.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(40).Value = Global.System.DBNull.Value
            End If
            If (I213.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(41).Value = CType(I213.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(41).Value = Global.System.DBNull.Value
            End If
            If (I214.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(42).Value = CType(I214.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(42).Value = Global.System.DBNull.Value
            End If
            If (I230.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(43).Value = CType(I230.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(43).Value = Global.System.DBNull.Value
            End If
            If (I310.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(44).Value = CType(I310.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(44).Value = Global.System.DBNull.Value
            End If
            If (I320.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(45).Value = CType(I320.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(45).Value = Global.System.DBNull.Value
            End If
            If (I321.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(46).Value = CType(I321.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(46).Value = Global.System.DBNull.Value
            End If
            If (I330.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(47).Value = CType(I330.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(47).Value = Global.System.DBNull.Value
            End If
            If (I331.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(48).Value = CType(I331.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(48).Value = Global.System.DBNull.Value
            End If
            If (I340.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(49).Value = CType(I340.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(49).Value = Global.System.DBNull.Value
            End If
            If (I341.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(50).Value = CType(I341.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(50).Value = Global.System.DBNull.Value
            End If
            If (I342.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(51).Value = CType(I342.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(51).Value = Global.System.DBNull.Value
            End If
            If (I343.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(52).Value = CType(I343.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(52).Value = Global.System.DBNull.Value
            End If
            If (I350.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(53).Value = CType(I350.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(53).Value = Global.System.DBNull.Value
            End If
            If (I351.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(54).Value = CType(I351.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(54).Value = Global.System.DBNull.Value
            End If
            If (I352.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(55).Value = CType(I352.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(55).Value = Global.System.DBNull.Value
            End If
            If (I353.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(56).Value = CType(I353.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(56).Value = Global.System.DBNull.Value
            End If
            If (I360.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(57).Value = CType(I360.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(57).Value = Global.System.DBNull.Value
            End If
            If (I361.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(58).Value = CType(I361.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(58).Value = Global.System.DBNull.Value
            End If
            If (I362.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(59).Value = CType(I362.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(59).Value = Global.System.DBNull.Value
            End If
            If (I363.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(60).Value = CType(I363.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(60).Value = Global.System.DBNull.Value
            End If
            If (I364.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(61).Value = CType(I364.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(61).Value = Global.System.DBNull.Value
            End If
            If (I370.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(62).Value = CType(I370.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(62).Value = Global.System.DBNull.Value
            End If
            If (I371.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(63).Value = CType(I371.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(63).Value = Global.System.DBNull.Value
            End If
            If (I372.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(64).Value = CType(I372.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(64).Value = Global.System.DBNull.Value
            End If
            If (I373.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(65).Value = CType(I373.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(65).Value = Global.System.DBNull.Value
            End If
            If (I380.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(66).Value = CType(I380.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(66).Value = Global.System.DBNull.Value
            End If
            If (I381.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(67).Value = CType(I381.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(67).Value = Global.System.DBNull.Value
            End If
            If (I382.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(68).Value = CType(I382.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(68).Value = Global.System.DBNull.Value
            End If
            If (I383.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(69).Value = CType(I383.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(69).Value = Global.System.DBNull.Value
            End If
            If (I390.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(70).Value = CType(I390.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(70).Value = Global.System.DBNull.Value
            End If
            If (I391.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(71).Value = CType(I391.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(71).Value = Global.System.DBNull.Value
            End If
            If (I392.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(72).Value = CType(I392.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(72).Value = Global.System.DBNull.Value
            End If
            If (I393.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(73).Value = CType(I393.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(73).Value = Global.System.DBNull.Value
            End If
            If (I400.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(74).Value = CType(I400.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(74).Value = Global.System.DBNull.Value
            End If
            If (I510.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(75).Value = CType(I510.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(75).Value = Global.System.DBNull.Value
            End If
            If (I710.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(76).Value = CType(I710.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(76).Value = Global.System.DBNull.Value
            End If
            If (I720.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(77).Value = CType(I720.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(77).Value = Global.System.DBNull.Value
            End If
            If (M900 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(78).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(78).Value = CType(M900,String)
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
