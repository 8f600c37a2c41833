Option Strict Off
Option Explicit On

Namespace DataSet_SonotaTableAdapters
    
    Partial Public Class T436TableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overloads Overridable Function Update( _
                    ByVal B000 As Global.System.Nullable(Of Byte), _
                    ByVal L000 As Global.System.Nullable(Of Integer), _
                    ByVal L001 As Global.System.Nullable(Of Integer), _
                    ByVal L002 As Global.System.Nullable(Of Integer), _
                    ByVal L003 As Global.System.Nullable(Of Integer), _
                    ByVal L004 As Global.System.Nullable(Of Integer), _
                    ByVal A006 As String, _
                    ByVal A007 As String, _
                    ByVal A008 As String, _
                    ByVal A010 As String, _
                    ByVal L010 As Global.System.Nullable(Of Integer), _
                    ByVal M010 As String, _
                    ByVal I100 As Global.System.Nullable(Of Short), _
                    ByVal I101 As Global.System.Nullable(Of Short), _
                    ByVal I102 As Global.System.Nullable(Of Short), _
                    ByVal I103 As Global.System.Nullable(Of Short), _
                    ByVal I104 As Global.System.Nullable(Of Short), _
                    ByVal I105 As Global.System.Nullable(Of Short), _
                    ByVal I106 As Global.System.Nullable(Of Short), _
                    ByVal I107 As Global.System.Nullable(Of Short), _
                    ByVal I108 As Global.System.Nullable(Of Short), _
                    ByVal I109 As Global.System.Nullable(Of Short), _
                    ByVal I110 As Global.System.Nullable(Of Short), _
                    ByVal I111 As Global.System.Nullable(Of Short), _
                    ByVal I112 As Global.System.Nullable(Of Short), _
                    ByVal I113 As Global.System.Nullable(Of Short), _
                    ByVal I114 As Global.System.Nullable(Of Short), _
                    ByVal I130 As Global.System.Nullable(Of Short), _
                    ByVal I200 As Global.System.Nullable(Of Short), _
                    ByVal I201 As Global.System.Nullable(Of Short), _
                    ByVal I202 As Global.System.Nullable(Of Short), _
                    ByVal I203 As Global.System.Nullable(Of Short), _
                    ByVal I204 As Global.System.Nullable(Of Short), _
                    ByVal I205 As Global.System.Nullable(Of Short), _
                    ByVal I206 As Global.System.Nullable(Of Short), _
                    ByVal I207 As Global.System.Nullable(Of Short), _
                    ByVal I208 As Global.System.Nullable(Of Short), _
                    ByVal I209 As Global.System.Nullable(Of Short), _
                    ByVal I210 As Global.System.Nullable(Of Short), _
                    ByVal I211 As Global.System.Nullable(Of Short), _
                    ByVal I212 As Global.System.Nullable(Of Short), _
                    ByVal I213 As Global.System.Nullable(Of Short), _
                    ByVal I214 As Global.System.Nullable(Of Short), _
                    ByVal I230 As Global.System.Nullable(Of Short), _
                    ByVal I310 As Global.System.Nullable(Of Short), _
                    ByVal I320 As Global.System.Nullable(Of Short), _
                    ByVal I321 As Global.System.Nullable(Of Short), _
                    ByVal I330 As Global.System.Nullable(Of Short), _
                    ByVal I331 As Global.System.Nullable(Of Short), _
                    ByVal I340 As Global.System.Nullable(Of Short), _
                    ByVal I341 As Global.System.Nullable(Of Short), _
                    ByVal I342 As Global.System.Nullable(Of Short), _
                    ByVal I343 As Global.System.Nullable(Of Short), _
                    ByVal I350 As Global.System.Nullable(Of Short), _
                    ByVal I351 As Global.System.Nullable(Of Short), _
                    ByVal I352 As Global.System.Nullable(Of Short), _
                    ByVal I353 As Global.System.Nullable(Of Short), _
                    ByVal I360 As Global.System.Nullable(Of Short), _
                    ByVal I361 As Global.System.Nullable(Of Short), _
                    ByVal I362 As Global.System.Nullable(Of Short), _
                    ByVal I363 As Global.System.Nullable(Of Short), _
                    ByVal I364 As Global.System.Nullable(Of Short), _
                    ByVal I370 As Global.System.Nullable(Of Short), _
                    ByVal I371 As Global.System.Nullable(Of Short), _
                    ByVal I372 As Global.System.Nullable(Of Short), _
                    ByVal I373 As Global.System.Nullable(Of Short), _
                    ByVal I380 As Global.System.Nullable(Of Short), _
                    ByVal I381 As Global.System.Nullable(Of Short), _
                    ByVal I382 As Global.System.Nullable(Of Short), _
                    ByVal I383 As Global.System.Nullable(Of Short), _
                    ByVal I390 As Global.System.Nullable(Of Short), _
                    ByVal I391 As Global.System.Nullable(Of Short), _
                    ByVal I392 As Global.System.Nullable(Of Short), _
                    ByVal I393 As Global.System.Nullable(Of Short), _
                    ByVal I400 As Global.System.Nullable(Of Short), _
                    ByVal I510 As Global.System.Nullable(Of Short), _
                    ByVal I710 As Global.System.Nullable(Of Short), _
                    ByVal I720 As Global.System.Nullable(Of Short), _
                    ByVal M900 As String, _
                    ByVal Original_B000 As Global.System.Nullable(Of Byte), _
                    ByVal Original_L000 As Global.System.Nullable(Of Integer), _
                    ByVal Original_L001 As Global.System.Nullable(Of Integer), _
                    ByVal Original_L002 As Global.System.Nullable(Of Integer), _
                    ByVal Original_L003 As Global.System.Nullable(Of Integer), _
                    ByVal Original_L004 As Global.System.Nullable(Of Integer), _
                    ByVal Original_A006 As String, _
                    ByVal Original_A007 As String, _
                    ByVal Original_A008 As String, _
                    ByVal Original_A010 As String, _
                    ByVal Original_L010 As Global.System.Nullable(Of Integer), _
                    ByVal Original_I100 As Global.System.Nullable(Of Short), _
                    ByVal Original_I101 As Global.System.Nullable(Of Short), _
                    ByVal Original_I102 As Global.System.Nullable(Of Short), _
                    ByVal Original_I103 As Global.System.Nullable(Of Short), _
                    ByVal Original_I104 As Global.System.Nullable(Of Short), _
                    ByVal Original_I105 As Global.System.Nullable(Of Short), _
                    ByVal Original_I106 As Global.System.Nullable(Of Short), _
                    ByVal Original_I107 As Global.System.Nullable(Of Short), _
                    ByVal Original_I108 As Global.System.Nullable(Of Short), _
                    ByVal Original_I109 As Global.System.Nullable(Of Short), _
                    ByVal Original_I110 As Global.System.Nullable(Of Short), _
                    ByVal Original_I111 As Global.System.Nullable(Of Short), _
                    ByVal Original_I112 As Global.System.Nullable(Of Short), _
                    ByVal Original_I113 As Global.System.Nullable(Of Short), _
                    ByVal Original_I114 As Global.System.Nullable(Of Short), _
                    ByVal Original_I130 As Global.System.Nullable(Of Short), _
                    ByVal Original_I200 As Global.System.Nullable(Of Short), _
                    ByVal Original_I201 As Global.System.Nullable(Of Short), _
                    ByVal Original_I202 As Global.System.Nullable(Of Short), _
                    ByVal Original_I203 As Global.System.Nullable(Of Short), _
                    ByVal Original_I204 As Global.System.Nullable(Of Short), _
                    ByVal Original_I205 As Global.System.Nullable(Of Short), _
                    ByVal Original_I206 As Global.System.Nullable(Of Short), _
                    ByVal Original_I207 As Global.System.Nullable(Of Short), _
                    ByVal Original_I208 As Global.System.Nullable(Of Short), _
                    ByVal Original_I209 As Global.System.Nullable(Of Short), _
                    ByVal Original_I210 As Global.System.Nullable(Of Short), _
                    ByVal Original_I211 As Global.System.Nullable(Of Short), _
                    ByVal Original_I212 As Global.System.Nullable(Of Short), _
                    ByVal Original_I213 As Global.System.Nullable(Of Short), _
                    ByVal Original_I214 As Global.System.Nullable(Of Short), _
                    ByVal Original_I230 As Global.System.Nullable(Of Short), _
                    ByVal Original_I310 As Global.System.Nullable(Of Short), _
                    ByVal Original_I320 As Global.System.Nullable(Of Short), _
                    ByVal Original_I321 As Global.System.Nullable(Of Short), _
                    ByVal Original_I330 As Global.System.Nullable(Of Short), _
                    ByVal Original_I331 As Global.System.Nullable(Of Short), _
                    ByVal Original_I340 As Global.System.Nullable(Of Short), _
                    ByVal Original_I341 As Global.System.Nullable(Of Short), _
                    ByVal Original_I342 As Global.System.Nullable(Of Short), _
                    ByVal Original_I343 As Global.System.Nullable(Of Short), _
                    ByVal Original_I350 As Global.System.Nullable(Of Short), _
                    ByVal Original_I351 As Global.System.Nullable(Of Short), _
                    ByVal Original_I352 As Global.System.Nullable(Of Short), _
                    ByVal Original_I353 As Global.System.Nullable(Of Short), _
                    ByVal Original_I360 As Global.System.Nullable(Of Short), _
                    ByVal Original_I361 As Global.System.Nullable(Of Short), _
                    ByVal Original_I362 As Global.System.Nullable(Of Short), _
                    ByVal Original_I363 As Global.System.Nullable(Of Short), _
                    ByVal Original_I364 As Global.System.Nullable(Of Short), _
                    ByVal Original_I370 As Global.System.Nullable(Of Short), _
                    ByVal Original_I371 As Global.System.Nullable(Of Short), _
                    ByVal Original_I372 As Global.System.Nullable(Of Short), _
                    ByVal Original_I373 As Global.System.Nullable(Of Short), _
                    ByVal Original_I380 As Global.System.Nullable(Of Short), _
                    ByVal Original_I381 As Global.System.Nullable(Of Short), _
                    ByVal Original_I382 As Global.System.Nullable(Of Short), _
                    ByVal Original_I383 As Global.System.Nullable(Of Short), _
                    ByVal Original_I390 As Global.System.Nullable(Of Short), _
                    ByVal Original_I391 As Global.System.Nullable(Of Short), _
                    ByVal Original_I392 As Global.System.Nullable(Of Short), _
                    ByVal Original_I393 As Global.System.Nullable(Of Short), _
                    ByVal Original_I400 As Global.System.Nullable(Of Short), _
                    ByVal Original_I510 As Global.System.Nullable(Of Short), _
                    ByVal Original_I710 As Global.System.Nullable(Of Short), _
                    ByVal Original_I720 As Global.System.Nullable(Of Short)) As Integer
            If (B000.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(0).Value = CType(B000.Value,Byte)
            Else
                Me.Adapter.UpdateCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (L000.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(1).Value = CType(L000.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (L001.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(2).Value = CType(L001.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (L002.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(3).Value = CType(L002.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            If (L003.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(4).Value = CType(L003.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (L004.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(5).Value = CType(L004.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(5).Value = Global.System.DBNull.Value
            End If
            If (A006 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(6).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(6).Value = CType(A006,String)
            End If
            If (A007 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(7).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(7).Value = CType(A007,String)
            End If
            If (A008 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(8).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(8).Value = CType(A008,String)
            End If
            If (A010 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(9).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(9).Value = CType(A010,String)
            End If
            If (L010.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(10).Value = CType(L010.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(10).Value = Global.System.DBNull.Value
            End If
            If (M010 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(11).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(11).Value = CType(M010,String)
            End If
            If (I100.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(12).Value = CType(I100.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(12).Value = Global.System.DBNull.Value
            End If
            If (I101.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(13).Value = CType(I101.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(13).Value = Global.System.DBNull.Value
            End If
            If (I102.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(14).Value = CType(I102.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(14).Value = Global.System.DBNull.Value
            End If
            If (I103.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(15).Value = CType(I103.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(15).Value = Global.System.DBNull.Value
            End If
            If (I104.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(16).Value = CType(I104.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(16).Value = Global.System.DBNull.Value
            End If
            If (I105.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(17).Value = CType(I105.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(17).Value = Global.System.DBNull.Value
            End If
            If (I106.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(18).Value = CType(I106.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(18).Value = Global.System.DBNull.Value
            End If
            If (I107.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(19).Value = CType(I107.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(19).Value = Global.System.DBNull.Value
            End If
            If (I108.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(20).Value = CType(I108.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(20).Value = Global.System.DBNull.Value
            End If
            If (I109.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(21).Value = CType(I109.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(21).Value = Global.System.DBNull.Value
            End If
            If (I110.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(22).Value = CType(I110.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(22).Value = Global.System.DBNull.Value
            End If
            If (I111.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(23).Value = CType(I111.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(23).Value = Global.System.DBNull.Value
            End If
            If (I112.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(24).Value = CType(I112.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(24).Value = Global.System.DBNull.Value
            End If
            If (I113.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(25).Value = CType(I113.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(25).Value = Global.System.DBNull.Value
            End If
            If (I114.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(26).Value = CType(I114.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(26).Value = Global.System.DBNull.Value
            End If
            If (I130.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(27).Value = CType(I130.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(27).Value = Global.System.DBNull.Value
            End If
            If (I200.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(28).Value = CType(I200.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(28).Value = Global.System.DBNull.Value
            End If
            If (I201.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(29).Value = CType(I201.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(29).Value = Global.System.DBNull.Value
            End If
            If (I202.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(30).Value = CType(I202.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(30).Value = Global.System.DBNull.Value
            End If
            If (I203.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(31).Value = CType(I203.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(31).Value = Global.System.DBNull.Value
            End If
            If (I204.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(32).Value = CType(I204.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(32).Value = Global.System.DBNull.Value
            End If
            If (I205.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(33).Value = CType(I205.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(33).Value = Global.System.DBNull.Value
            End If
            If (I206.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(34).Value = CType(I206.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(34).Value = Global.System.DBNull.Value
            End If
            If (I207.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(35).Value = CType(I207.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(35).Value = Global.System.DBNull.Value
            End If
            If (I208.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(36).Value = CType(I208.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(36).Value = Global.System.DBNull.Value
            End If
            If (I209.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(37).Value = CType(I209.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(37).Value = Global.System.DBNull.Value
            End If
            If (I210.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(38).Value = CType(I210.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(38).Value = Global.System.DBNull.Value
            End If
            If (I211.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(39).Value = CType(I211.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(39).Value = Global.System.DBNull.Value
            End If
            If (I212.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(40).Value = CType(I212.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(40).Value = Global.System.DBNull.Value
            End If
            If (I213.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(41).Value = CType(I213.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(41).Value = Global.System.DBNull.Value
            End If
            If (I214.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(42).Value = CType(I214.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(42).Value = Global.System.DBNull.Value
            End If
            If (I230.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(43).Value = CType(I230.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(43).Value = Global.System.DBNull.Value
            End If
            If (I310.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(44).Value = CType(I310.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(44).Value = Global.System.DBNull.Value
            End If
            If (I320.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(45).Value = CType(I320.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(45).Value = Global.System.DBNull.Value
            End If
            If (I321.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(46).Value = CType(I321.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(46).Value = Global.System.DBNull.Value
            End If
            If (I330.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(47).Value = CType(I330.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(47).Value = Global.System.DBNull.Value
            End If
            If (I331.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(48).Value = CType(I331.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(48).Value = Global.System.DBNull.Value
            End If
            If (I340.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(49).Value = CType(I340.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(49).Value = Global.System.DBNull.Value
            End If
            If (I341.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(50).Value = CType(I341.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(50).Value = Global.System.DBNull.Value
            End If
            If (I342.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(51).Value = CType(I342.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(51).Value = Global.System.DBNull.Value
            End If
            If (I343.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(52).Value = CType(I343.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(52).Value = Global.System.DBNull.Value
            End If
            If (I350.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(53).Value = CType(I350.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(53).Value = Global.System.DBNull.Value
            End If
            If (I351.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(54).Value = CType(I351.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(54).Value = Global.System.DBNull.Value
            End If
            If (I352.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(55).Value = CType(I352.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(55).Value = Global.System.DBNull.Value
            End If
            If (I353.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(56).Value = CType(I353.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(56).Value = Global.System.DBNull.Value
            End If
            If (I360.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(57).Value = CType(I360.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(57).Value = Global.System.DBNull.Value
            End If
            If (I361.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(58).Value = CType(I361.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(58).Value = Global.System.DBNull.Value
            End If
            If (I362.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(59).Value = CType(I362.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(59).Value = Global.System.DBNull.Value
            End If
            If (I363.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(60).Value = CType(I363.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(60).Value = Global.System.DBNull.Value
            End If
            If (I364.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(61).Value = CType(I364.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(61).Value = Global.System.DBNull.Value
            End If
            If (I370.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(62).Value = CType(I370.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(62).Value = Global.System.DBNull.Value
            End If
            If (I371.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(63).Value = CType(I371.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(63).Value = Global.System.DBNull.Value
            End If
            If (I372.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(64).Value = CType(I372.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(64).Value = Global.System.DBNull.Value
            End If
            If (I373.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(65).Value = CType(I373.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(65).Value = Global.System.DBNull.Value
            End If
            If (I380.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(66).Value = CType(I380.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(66).Value = Global.System.DBNull.Value
            End If
            If (I381.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(67).Value = CType(I381.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(67).Value = Global.System.DBNull.Value
            End If
            If (I382.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(68).Value = CType(I382.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(68).Value = Global.System.DBNull.Value
            End If
            If (I383.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(69).Value = CType(I383.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(69).Value = Global.System.DBNull.Value
            End If
            If (I390.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(70).Value = CType(I390.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(70).Value = Global.System.DBNull.Value
            End If
            If (I391.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(71).Value = CType(I391.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(71).Value = Global.System.DBNull.Value
            End If
            If (I392.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(72).Value = CType(I392.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(72).Value = Global.System.DBNull.Value
            End If
            If (I393.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(73).Value = CType(I393.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(73).Value = Global.System.DBNull.Value
            End If
            If (I400.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(74).Value = CType(I400.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(74).Value = Global.System.DBNull.Value
            End If
            If (I510.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(75).Value = CType(I510.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(75).Value = Global.System.DBNull.Value
            End If
            If (I710.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(76).Value = CType(I710.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(76).Value = Global.System.DBNull.Value
            End If
            If (I720.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(77).Value = CType(I720.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(77).Value = Global.System.DBNull.Value
            End If
            If (M900 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(78).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(78).Value = CType(M900,String)
            End If
            If (Original_B000.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(79).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(80).Value = CType(Original_B000.Value,Byte)
            Else
                Me.Adapter.UpdateCommand.Parameters(79).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(80).Value = Global.System.DBNull.Value
            End If
            If (Original_L000.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(81).Value = CType(Original_L000.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(81).Value = Global.System.DBNull.Value
            End If
            If (Original_L001.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(82).Value = CType(Original_L001.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(82).Value = Global.System.DBNull.Value
            End If
            If (Original_L002.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(83).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(84).Value = CType(Original_L002.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(83).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(84).Value = Global.System.DBNull.Value
            End If
            If (Original_L003.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(85).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(86).Value = CType(Original_L003.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(85).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(86).Value = Global.System.DBNull.Value
            End If
            If (Original_L004.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(87).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(88).Value = CType(Original_L004.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(87).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(88).Value = Global.System.DBNull.Value
            End If
            If (Original_A006 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(89).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(90).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(89).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(90).Value = CType(Original_A006,String)
            End If
            If (Original_A007 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(91).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(92).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(91).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(92).Value = CType(Original_A007,String)
            End If
            If (Original_A008 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(93).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(94).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(93).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(94).Value = CType(Original_A008,String)
            End If
            If (Original_A010 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(95).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(96).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(95).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(96).Value = CType(Original_A010,String)
            End If
            If (Original_L010.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(97).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(98).Value = CType(Original_L010.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(97).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(98).Value = Global.System.DBNull.Value
            End If
            If (Original_I100.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(99).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(100).Value = CType(Original_I100.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(99).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(100).Value = Global.System.DBNull.Value
            End If
            If (Original_I101.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(101).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(102).Value = CType(Original_I101.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(101).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(102).Value = Global.System.DBNull.Value
            End If
            If (Original_I102.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(103).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(104).Value = CType(Original_I102.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(103).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(104).Value = Global.System.DBNull.Value
            End If
            If (Original_I103.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(105).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(106).Value = CType(Original_I103.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(105).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(106).Value = Global.System.DBNull.Value
            End If
            If (Original_I104.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(107).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(108).Value = CType(Original_I104.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(107).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(108).Value = Global.System.DBNull.Value
            End If
            If (Original_I105.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(109).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(110).Value = CType(Original_I105.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(109).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(110).Value = Global.System.DBNull.Value
            End If
            If (Original_I106.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(111).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(112).Value = CType(Original_I106.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(111).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(112).Value = Global.System.DBNull.Value
            End If
            If (Original_I107.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(113).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(114).Value = CType(Original_I107.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(113).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(114).Value = Global.System.DBNull.Value
            End If
            If (Original_I108.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(115).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(116).Value = CType(Original_I108.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(115).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(116).Value = Global.System.DBNull.Value
            End If
            If (Original_I109.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(117).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(118).Value = CType(Original_I109.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(117).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(118).Value = Global.System.DBNull.Value
            End If
            If (Original_I110.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(119).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(120).Value = CType(Original_I110.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(119).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(120).Value = Global.System.DBNull.Value
            End If
            If (Original_I111.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(121).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(122).Value = CType(Original_I111.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(121).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(122).Value = Global.System.DBNull.Value
            End If
            If (Original_I112.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(123).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(124).Value = CType(Original_I112.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(123).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(124).Value = Global.System.DBNull.Value
            End If
            If (Original_I113.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(125).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(126).Value = CType(Original_I113.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(125).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(126).Value = Global.System.DBNull.Value
            End If
            If (Original_I114.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(127).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(128).Value = CType(Original_I114.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(127).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(128).Value = Global.System.DBNull.Value
            End If
            If (Original_I130.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(129).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(130).Value = CType(Original_I130.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(129).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(130).Value = Global.System.DBNull.Value
            End If
            If (Original_I200.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(131).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(132).Value = CType(Original_I200.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(131).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(132).Value = Global.System.DBNull.Value
            End If
            If (Original_I201.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(133).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(134).Value = CType(Original_I201.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(133).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(134).Value = Global.System.DBNull.Value
            End If
            If (Original_I202.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(135).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(136).Value = CType(Original_I202.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(135).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(136).Value = Global.System.DBNull.Value
            End If
            If (Original_I203.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(137).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(138).Value = CType(Original_I203.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(137).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(138).Value = Global.System.DBNull.Value
            End If
            If (Original_I204.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(139).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(140).Value = CType(Original_I204.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(139).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(140).Value = Global.System.DBNull.Value
            End If
            If (Original_I205.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(141).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(142).Value = CType(Original_I205.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(141).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(142).Value = Global.System.DBNull.Value
            End If
            If (Original_I206.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(143).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(144).Value = CType(Original_I206.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(143).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(144).Value = Global.System.DBNull.Value
            End If
            If (Original_I207.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(145).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(146).Value = CType(Original_I207.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(145).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(146).Value = Global.System.DBNull.Value
            End If
            If (Original_I208.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(147).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(148).Value = CType(Original_I208.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(147).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(148).Value = Global.System.DBNull.Value
            End If
            If (Original_I209.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(149).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(150).Value = CType(Original_I209.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(149).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(150).Value = Global.System.DBNull.Value
            End If
            If (Original_I210.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(151).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(152).Value = CType(Original_I210.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(151).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(152).Value = Global.System.DBNull.Value
            End If
            If (Original_I211.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(153).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(154).Value = CType(Original_I211.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(153).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(154).Value = Global.System.DBNull.Value
            End If
            If (Original_I212.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(155).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(156).Value = CType(Original_I212.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(155).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(156).Value = Global.System.DBNull.Value
            End If
            If (Original_I213.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(157).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(158).Value = CType(Original_I213.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(157).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(158).Value = Global.System.DBNull.Value
            End If
            If (Original_I214.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(159).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(160).Value = CType(Original_I214.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(159).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(160).Value = Global.System.DBNull.Value
            End If
            If (Original_I230.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(161).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(162).Value = CType(Original_I230.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(161).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(162).Value = Global.System.DBNull.Value
            End If
            If (Original_I310.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(163).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(164).Value = CType(Original_I310.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(163).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(164).Value = Global.System.DBNull.Value
            End If
            If (Original_I320.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(165).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(166).Value = CType(Original_I320.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(165).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(166).Value = Global.System.DBNull.Value
            End If
            If (Original_I321.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(167).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(168).Value = CType(Original_I321.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(167).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(168).Value = Global.System.DBNull.Value
            End If
            If (Original_I330.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(169).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(170).Value = CType(Original_I330.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(169).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(170).Value = Global.System.DBNull.Value
            End If
            If (Original_I331.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(171).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(172).Value = CType(Original_I331.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(171).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(172).Value = Global.System.DBNull.Value
            End If
            If (Original_I340.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(173).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(174).Value = CType(Original_I340.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(173).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(174).Value = Global.System.DBNull.Value
            End If
            If (Original_I341.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(175).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(176).Value = CType(Original_I341.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(175).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(176).Value = Global.System.DBNull.Value
            End If
            If (Original_I342.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(177).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(178).Value = CType(Original_I342.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(177).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(178).Value = Global.System.DBNull.Value
            End If
            If (Original_I343.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(179).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(180).Value = CType(Original_I343.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(179).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(180).Value = Global.System.DBNull.Value
            End If
            If (Original_I350.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(181).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(182).Value = CType(Original_I350.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(181).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(182).Value = Global.System.DBNull.Value
            End If
            If (Original_I351.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(183).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(184).Value = CType(Original_I351.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(183).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(184).Value = Global.System.DBNull.Value
            End If
            If (Original_I352.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(185).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(186).Value = CType(Original_I352.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(185).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(186).Value = Global.System.DBNull.Value
            End If
            If (Original_I353.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(187).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(188).Value = CType(Original_I353.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(187).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(188).Value = Global.System.DBNull.Value
            End If
            If (Original_I360.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(189).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(190).Value = CType(Original_I360.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(189).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(190).Value = Global.System.DBNull.Value
            End If
            If (Original_I361.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(191).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(192).Value = CType(Original_I361.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(191).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(192).Value = Global.System.DBNull.Value
            End If
            If (Original_I362.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(193).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(194).Value = CType(Original_I362.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(193).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(194).Value = Global.System.DBNull.Value
            End If
            If (Original_I363.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(195).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(196).Value = CType(Original_I363.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(195).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(196).Value = Global.System.DBNull.Value
            End If
            If (Original_I364.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(197).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(198).Value = CType(Original_I364.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(197).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(198).Value = Global.System.DBNull.Value
            End If
            If (Original_I370.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(199).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(200).Value = CType(Original_I370.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(199).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(200).Value = Global.System.DBNull.Value
            End If
            If (Original_I371.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(201).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(202).Value = CType(Original_I371.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(201).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(202).Value = Global.System.DBNull.Value
            End If
            If (Original_I372.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(203).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(204).Value = CType(Original_I372.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(203).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(204).Value = Global.System.DBNull.Value
            End If
            If (Original_I373.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(205).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(206).Value = CType(Original_I373.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(205).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(206).Value = Global.System.DBNull.Value
            End If
            If (Original_I380.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(207).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(208).Value = CType(Original_I380.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(207).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(208).Value = Global.System.DBNull.Value
            End If
            If (Original_I381.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(209).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(210).Value = CType(Original_I381.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(209).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(210).Value = Global.System.DBNull.Value
            End If
            If (Original_I382.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(211).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(212).Value = CType(Original_I382.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(211).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(212).Value = Global.System.DBNull.Value
            End If
            If (Original_I383.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(213).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(214).Value = CType(Original_I383.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(213).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(214).Value = Global.System.DBNull.Value
            End If
            If (Original_I390.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(215).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(216).Value = CType(Original_I390.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(215).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(216).Value = Global.System.DBNull.Value
            End If
            If (Original_I391.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(217).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(218).Value = CType(Original_I391.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(217).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(218).Value = Global.System.DBNull.Value
            End If
            If (Original_I392.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(219).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(220).Value = CType(Original_I392.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(219).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(220).Value = Global.System.DBNull.Value
            End If
            If (Original_I393.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(221).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(222).Value = CType(Original_I393.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(221).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(222).Value = Global.System.DBNull.Value
            End If
            If (Original_I400.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(223).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(224).Value = CType(Original_I400.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(223).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(224).Value = Global.System.DBNull.Value
            End If
            If (Original_I510.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(225).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(226).Value = CType(Original_I510.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(225).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(226).Value = Global.System.DBNull.Value
            End If
            If (Original_I710.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(227).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(228).Value = CType(Original_I710.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(227).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(228).Value = Global.System.DBNull.Value
            End If
            If (Original_I720.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(229).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(230).Value = CType(Original_I720.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(229).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(230).Value = Global.System.DBNull.Value
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.UpdateCommand.Connection.State
            If ((Me.Adapter.UpdateCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.UpdateCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.UpdateCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.UpdateCommand.Connection.Close
                End If
            End Try
        End Function
    End Class
    
End Namespace
