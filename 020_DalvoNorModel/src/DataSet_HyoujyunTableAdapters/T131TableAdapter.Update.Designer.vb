Option Strict Off
Option Explicit On

Namespace DataSet_HyoujyunTableAdapters
    
    Partial Public Class T131TableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overloads Overridable Function Update(ByVal B000 As Global.System.Nullable(Of Byte), ByVal L000 As Global.System.Nullable(Of Integer), ByVal L001 As Global.System.Nullable(Of Integer), ByVal A001 As String, ByVal A006 As String, ByVal A007 As String, ByVal A008 As String, ByVal L006 As Global.System.Nullable(Of Integer), ByVal L007 As Global.System.Nullable(Of Integer), ByVal I000 As Global.System.Nullable(Of Short), ByVal I001 As Global.System.Nullable(Of Short), ByVal I002 As Global.System.Nullable(Of Short), ByVal I003 As Global.System.Nullable(Of Short), ByVal I004 As Global.System.Nullable(Of Short), ByVal I005 As Global.System.Nullable(Of Short), ByVal D000 As Global.System.Nullable(Of Date), ByVal D001 As Global.System.Nullable(Of Date), ByVal D010 As Global.System.Nullable(Of Date), ByVal D011 As Global.System.Nullable(Of Date), ByVal D012 As Global.System.Nullable(Of Date), ByVal D013 As Global.System.Nullable(Of Date), ByVal D014 As Global.System.Nullable(Of Date), ByVal D015 As Global.System.Nullable(Of Date), ByVal E010 As Byte(), ByVal C010 As Global.System.Nullable(Of Decimal), ByVal C011 As Global.System.Nullable(Of Decimal), ByVal I010 As Global.System.Nullable(Of Short), ByVal I011 As Global.System.Nullable(Of Short), ByVal L010 As Global.System.Nullable(Of Integer), ByVal I015 As Global.System.Nullable(Of Short), ByVal I016 As Global.System.Nullable(Of Short), ByVal I012 As Global.System.Nullable(Of Short), ByVal I013 As Global.System.Nullable(Of Short), ByVal L011 As Global.System.Nullable(Of Integer), ByVal I017 As Global.System.Nullable(Of Short), ByVal I018 As Global.System.Nullable(Of Short), ByVal I020 As Global.System.Nullable(Of Short), ByVal I021 As Global.System.Nullable(Of Short), ByVal I022 As Global.System.Nullable(Of Short), ByVal I023 As Global.System.Nullable(Of Short), ByVal I030 As Global.System.Nullable(Of Short), ByVal I031 As Global.System.Nullable(Of Short), ByVal I032 As Global.System.Nullable(Of Short), ByVal I033 As Global.System.Nullable(Of Short), ByVal I040 As Global.System.Nullable(Of Short), ByVal I041 As Global.System.Nullable(Of Short), ByVal I042 As Global.System.Nullable(Of Short), ByVal I043 As Global.System.Nullable(Of Short), ByVal I050 As Global.System.Nullable(Of Short), ByVal I051 As Global.System.Nullable(Of Short), ByVal I052 As Global.System.Nullable(Of Short), ByVal I053 As Global.System.Nullable(Of Short), ByVal I054 As Global.System.Nullable(Of Short), ByVal I055 As Global.System.Nullable(Of Short), ByVal I056 As Global.System.Nullable(Of Short), ByVal I057 As Global.System.Nullable(Of Short), ByVal I058 As Global.System.Nullable(Of Short), ByVal I059 As Global.System.Nullable(Of Short), ByVal I060 As Global.System.Nullable(Of Short), ByVal I061 As Global.System.Nullable(Of Short), ByVal I062 As Global.System.Nullable(Of Short), ByVal I063 As Global.System.Nullable(Of Short), ByVal I064 As Global.System.Nullable(Of Short), ByVal I065 As Global.System.Nullable(Of Short), ByVal I066 As Global.System.Nullable(Of Short), ByVal I067 As Global.System.Nullable(Of Short), ByVal I068 As Global.System.Nullable(Of Short), ByVal I069 As Global.System.Nullable(Of Short), ByVal I070 As Global.System.Nullable(Of Short), ByVal I071 As Global.System.Nullable(Of Short), ByVal I072 As Global.System.Nullable(Of Short), ByVal I073 As Global.System.Nullable(Of Short), ByVal I074 As Global.System.Nullable(Of Short), ByVal I075 As Global.System.Nullable(Of Short), ByVal I076 As Global.System.Nullable(Of Short), ByVal I077 As Global.System.Nullable(Of Short), ByVal I078 As Global.System.Nullable(Of Short), ByVal I079 As Global.System.Nullable(Of Short), ByVal I080 As Global.System.Nullable(Of Short), ByVal I081 As Global.System.Nullable(Of Short), ByVal I082 As Global.System.Nullable(Of Short), ByVal I083 As Global.System.Nullable(Of Short), ByVal I084 As Global.System.Nullable(Of Short), ByVal I085 As Global.System.Nullable(Of Short), ByVal I086 As Global.System.Nullable(Of Short), ByVal I087 As Global.System.Nullable(Of Short), ByVal I088 As Global.System.Nullable(Of Short), ByVal I089 As Global.System.Nullable(Of Short), ByVal L020 As Global.System.Nullable(Of Integer), ByVal L021 As Global.System.Nullable(Of Integer), ByVal L022 As Global.System.Nullable(Of Integer), ByVal L023 As Global.System.Nullable(Of Integer), ByVal L024 As Global.System.Nullable(Of Integer), ByVal L025 As Global.System.Nullable(Of Integer), ByVal L026 As Global.System.Nullable(Of Integer), ByVal L027 As Global.System.Nullable(Of Integer), ByVal L028 As Global.System.Nullable(Of Integer), ByVal L029 As Global.System.Nullable(Of Integer), ByVal L030 As Global.System.Nullable(Of Integer), ByVal L031 As Global.System.Nullable(Of Integer), ByVal L032 As Global.System.Nullable(Of Integer), ByVal L033 As Global.System.Nullable(Of Integer), ByVal L034 As Global.System.Nullable(Of Integer), ByVal L035 As Global.System.Nullable(Of Integer), ByVal L036 As Global.System.Nullable(Of Integer), ByVal L037 As Global.System.Nullable(Of Integer), ByVal L038 As Global.System.Nullable(Of Integer), ByVal L039 As Global.System.Nullable(Of Integer), ByVal Original_L000 As Global.System.Nullable(Of Integer), ByVal Original_L001 As Global.System.Nullable(Of Integer)) As Integer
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
            If (A001 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(3).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(3).Value = CType(A001,String)
            End If
            If (A006 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(4).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(4).Value = CType(A006,String)
            End If
            If (A007 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(5).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(5).Value = CType(A007,String)
            End If
            If (A008 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(6).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(6).Value = CType(A008,String)
            End If
            If (L006.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(7).Value = CType(L006.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(7).Value = Global.System.DBNull.Value
            End If
            If (L007.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(8).Value = CType(L007.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(8).Value = Global.System.DBNull.Value
            End If
            If (I000.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(9).Value = CType(I000.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(9).Value = Global.System.DBNull.Value
            End If
            If (I001.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(10).Value = CType(I001.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(10).Value = Global.System.DBNull.Value
            End If
            If (I002.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(11).Value = CType(I002.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(11).Value = Global.System.DBNull.Value
            End If
            If (I003.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(12).Value = CType(I003.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(12).Value = Global.System.DBNull.Value
            End If
            If (I004.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(13).Value = CType(I004.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(13).Value = Global.System.DBNull.Value
            End If
            If (I005.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(14).Value = CType(I005.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(14).Value = Global.System.DBNull.Value
            End If
            If (D000.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(15).Value = CType(D000.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(15).Value = Global.System.DBNull.Value
            End If
            If (D001.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(16).Value = CType(D001.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(16).Value = Global.System.DBNull.Value
            End If
            If (D010.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(17).Value = CType(D010.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(17).Value = Global.System.DBNull.Value
            End If
            If (D011.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(18).Value = CType(D011.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(18).Value = Global.System.DBNull.Value
            End If
            If (D012.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(19).Value = CType(D012.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(19).Value = Global.System.DBNull.Value
            End If
            If (D013.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(20).Value = CType(D013.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(20).Value = Global.System.DBNull.Value
            End If
            If (D014.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(21).Value = CType(D014.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(21).Value = Global.System.DBNull.Value
            End If
            If (D015.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(22).Value = CType(D015.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(22).Value = Global.System.DBNull.Value
            End If
            If (E010 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(23).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(23).Value = CType(E010,Byte())
            End If
            If (C010.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(24).Value = CType(C010.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(24).Value = Global.System.DBNull.Value
            End If
            If (C011.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(25).Value = CType(C011.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(25).Value = Global.System.DBNull.Value
            End If
            If (I010.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(26).Value = CType(I010.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(26).Value = Global.System.DBNull.Value
            End If
            If (I011.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(27).Value = CType(I011.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(27).Value = Global.System.DBNull.Value
            End If
            If (L010.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(28).Value = CType(L010.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(28).Value = Global.System.DBNull.Value
            End If
            If (I015.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(29).Value = CType(I015.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(29).Value = Global.System.DBNull.Value
            End If
            If (I016.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(30).Value = CType(I016.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(30).Value = Global.System.DBNull.Value
            End If
            If (I012.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(31).Value = CType(I012.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(31).Value = Global.System.DBNull.Value
            End If
            If (I013.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(32).Value = CType(I013.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(32).Value = Global.System.DBNull.Value
            End If
            If (L011.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(33).Value = CType(L011.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(33).Value = Global.System.DBNull.Value
            End If
            If (I017.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(34).Value = CType(I017.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(34).Value = Global.System.DBNull.Value
            End If
            If (I018.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(35).Value = CType(I018.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(35).Value = Global.System.DBNull.Value
            End If
            If (I020.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(36).Value = CType(I020.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(36).Value = Global.System.DBNull.Value
            End If
            If (I021.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(37).Value = CType(I021.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(37).Value = Global.System.DBNull.Value
            End If
            If (I022.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(38).Value = CType(I022.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(38).Value = Global.System.DBNull.Value
            End If
            If (I023.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(39).Value = CType(I023.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(39).Value = Global.System.DBNull.Value
            End If
            If (I030.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(40).Value = CType(I030.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(40).Value = Global.System.DBNull.Value
            End If
            If (I031.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(41).Value = CType(I031.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(41).Value = Global.System.DBNull.Value
            End If
            If (I032.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(42).Value = CType(I032.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(42).Value = Global.System.DBNull.Value
            End If
            If (I033.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(43).Value = CType(I033.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(43).Value = Global.System.DBNull.Value
            End If
            If (I040.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(44).Value = CType(I040.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(44).Value = Global.System.DBNull.Value
            End If
            If (I041.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(45).Value = CType(I041.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(45).Value = Global.System.DBNull.Value
            End If
            If (I042.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(46).Value = CType(I042.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(46).Value = Global.System.DBNull.Value
            End If
            If (I043.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(47).Value = CType(I043.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(47).Value = Global.System.DBNull.Value
            End If
            If (I050.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(48).Value = CType(I050.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(48).Value = Global.System.DBNull.Value
            End If
            If (I051.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(49).Value = CType(I051.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(49).Value = Global.System.DBNull.Value
            End If
            If (I052.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(50).Value = CType(I052.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(50).Value = Global.System.DBNull.Value
            End If
            If (I053.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(51).Value = CType(I053.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(51).Value = Global.System.DBNull.Value
            End If
            If (I054.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(52).Value = CType(I054.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(52).Value = Global.System.DBNull.Value
            End If
            If (I055.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(53).Value = CType(I055.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(53).Value = Global.System.DBNull.Value
            End If
            If (I056.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(54).Value = CType(I056.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(54).Value = Global.System.DBNull.Value
            End If
            If (I057.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(55).Value = CType(I057.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(55).Value = Global.System.DBNull.Value
            End If
            If (I058.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(56).Value = CType(I058.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(56).Value = Global.System.DBNull.Value
            End If
            If (I059.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(57).Value = CType(I059.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(57).Value = Global.System.DBNull.Value
            End If
            If (I060.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(58).Value = CType(I060.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(58).Value = Global.System.DBNull.Value
            End If
            If (I061.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(59).Value = CType(I061.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(59).Value = Global.System.DBNull.Value
            End If
            If (I062.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(60).Value = CType(I062.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(60).Value = Global.System.DBNull.Value
            End If
            If (I063.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(61).Value = CType(I063.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(61).Value = Global.System.DBNull.Value
            End If
            If (I064.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(62).Value = CType(I064.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(62).Value = Global.System.DBNull.Value
            End If
            If (I065.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(63).Value = CType(I065.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(63).Value = Global.System.DBNull.Value
            End If
            If (I066.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(64).Value = CType(I066.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(64).Value = Global.System.DBNull.Value
            End If
            If (I067.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(65).Value = CType(I067.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(65).Value = Global.System.DBNull.Value
            End If
            If (I068.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(66).Value = CType(I068.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(66).Value = Global.System.DBNull.Value
            End If
            If (I069.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(67).Value = CType(I069.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(67).Value = Global.System.DBNull.Value
            End If
            If (I070.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(68).Value = CType(I070.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(68).Value = Global.System.DBNull.Value
            End If
            If (I071.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(69).Value = CType(I071.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(69).Value = Global.System.DBNull.Value
            End If
            If (I072.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(70).Value = CType(I072.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(70).Value = Global.System.DBNull.Value
            End If
            If (I073.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(71).Value = CType(I073.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(71).Value = Global.System.DBNull.Value
            End If
            If (I074.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(72).Value = CType(I074.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(72).Value = Global.System.DBNull.Value
            End If
            If (I075.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(73).Value = CType(I075.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(73).Value = Global.System.DBNull.Value
            End If
            If (I076.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(74).Value = CType(I076.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(74).Value = Global.System.DBNull.Value
            End If
            If (I077.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(75).Value = CType(I077.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(75).Value = Global.System.DBNull.Value
            End If
            If (I078.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(76).Value = CType(I078.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(76).Value = Global.System.DBNull.Value
            End If
            If (I079.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(77).Value = CType(I079.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(77).Value = Global.System.DBNull.Value
            End If
            If (I080.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(78).Value = CType(I080.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(78).Value = Global.System.DBNull.Value
            End If
            If (I081.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(79).Value = CType(I081.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(79).Value = Global.System.DBNull.Value
            End If
            If (I082.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(80).Value = CType(I082.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(80).Value = Global.System.DBNull.Value
            End If
            If (I083.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(81).Value = CType(I083.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(81).Value = Global.System.DBNull.Value
            End If
            If (I084.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(82).Value = CType(I084.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(82).Value = Global.System.DBNull.Value
            End If
            If (I085.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(83).Value = CType(I085.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(83).Value = Global.System.DBNull.Value
            End If
            If (I086.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(84).Value = CType(I086.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(84).Value = Global.System.DBNull.Value
            End If
            If (I087.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(85).Value = CType(I087.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(85).Value = Global.System.DBNull.Value
            End If
            If (I088.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(86).Value = CType(I088.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(86).Value = Global.System.DBNull.Value
            End If
            If (I089.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(87).Value = CType(I089.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(87).Value = Global.System.DBNull.Value
            End If
            If (L020.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(88).Value = CType(L020.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(88).Value = Global.System.DBNull.Value
            End If
            If (L021.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(89).Value = CType(L021.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(89).Value = Global.System.DBNull.Value
            End If
            If (L022.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(90).Value = CType(L022.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(90).Value = Global.System.DBNull.Value
            End If
            If (L023.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(91).Value = CType(L023.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(91).Value = Global.System.DBNull.Value
            End If
            If (L024.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(92).Value = CType(L024.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(92).Value = Global.System.DBNull.Value
            End If
            If (L025.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(93).Value = CType(L025.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(93).Value = Global.System.DBNull.Value
            End If
            If (L026.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(94).Value = CType(L026.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(94).Value = Global.System.DBNull.Value
            End If
            If (L027.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(95).Value = CType(L027.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(95).Value = Global.System.DBNull.Value
            End If
            If (L028.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(96).Value = CType(L028.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(96).Value = Global.System.DBNull.Value
            End If
            If (L029.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(97).Value = CType(L029.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(97).Value = Global.System.DBNull.Value
            End If
            If (L030.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(98).Value = CType(L030.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(98).Value = Global.System.DBNull.Value
            End If
            If (L031.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(99).Value = CType(L031.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(99).Value = Global.System.DBNull.Value
            End If
            If (L032.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(100).Value = CType(L032.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(100).Value = Global.System.DBNull.Value
            End If
            If (L033.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(101).Value = CType(L033.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(101).Value = Global.System.DBNull.Value
            End If
            If (L034.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(102).Value = CType(L034.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(102).Value = Global.System.DBNull.Value
            End If
            If (L035.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(103).Value = CType(L035.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(103).Value = Global.System.DBNull.Value
            End If
            If (L036.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(104).Value = CType(L036.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(104).Value = Global.System.DBNull.Value
            End If
            If (L037.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(105).Value = CType(L037.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(105).Value = Global.System.DBNull.Value
            End If
            If (L038.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(106).Value = CType(L038.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(106).Value = Global.System.DBNull.Value
            End If
            If (L039.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(107).Value = CType(L039.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(107).Value = Global.System.DBNull.Value
            End If
            If (Original_L000.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(108).Value = CType(Original_L000.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(108).Value = Global.System.DBNull.Value
            End If
            If (Original_L001.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(109).Value = CType(Original_L001.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(109).Value = Global.System.DBNull.Value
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
