Option Strict Off
Option Explicit On

Namespace DataSet_GITableAdapters
    
    Partial Public Class T031TableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Delete, true)>  _
        Public Overloads Overridable Function Delete(ByVal Original_B000 As Global.System.Nullable(Of Byte), ByVal Original_L000 As Global.System.Nullable(Of Integer), ByVal Original_L001 As Global.System.Nullable(Of Integer), ByVal Original_A001 As String, ByVal Original_A006 As String, ByVal Original_A007 As String, ByVal Original_A008 As String, ByVal Original_L006 As Global.System.Nullable(Of Integer), ByVal Original_L007 As Global.System.Nullable(Of Integer), ByVal Original_I000 As Global.System.Nullable(Of Short), ByVal Original_I001 As Global.System.Nullable(Of Short), ByVal Original_I002 As Global.System.Nullable(Of Short), ByVal Original_I003 As Global.System.Nullable(Of Short), ByVal Original_I004 As Global.System.Nullable(Of Short), ByVal Original_I005 As Global.System.Nullable(Of Short), ByVal Original_D000 As Global.System.Nullable(Of Date), ByVal Original_D001 As Global.System.Nullable(Of Date), ByVal Original_D010 As Global.System.Nullable(Of Date), ByVal Original_D011 As Global.System.Nullable(Of Date), ByVal Original_D012 As Global.System.Nullable(Of Date), ByVal Original_D013 As Global.System.Nullable(Of Date), ByVal Original_D014 As Global.System.Nullable(Of Date), ByVal Original_D015 As Global.System.Nullable(Of Date), ByVal Original_C010 As Global.System.Nullable(Of Decimal), ByVal Original_C011 As Global.System.Nullable(Of Decimal), ByVal Original_I010 As Global.System.Nullable(Of Short), ByVal Original_I011 As Global.System.Nullable(Of Short), ByVal Original_L010 As Global.System.Nullable(Of Integer), ByVal Original_I015 As Global.System.Nullable(Of Short), ByVal Original_I016 As Global.System.Nullable(Of Short), ByVal Original_I012 As Global.System.Nullable(Of Short), ByVal Original_I013 As Global.System.Nullable(Of Short), ByVal Original_L011 As Global.System.Nullable(Of Integer), ByVal Original_I017 As Global.System.Nullable(Of Short), ByVal Original_I018 As Global.System.Nullable(Of Short), ByVal Original_I020 As Global.System.Nullable(Of Short), ByVal Original_I021 As Global.System.Nullable(Of Short), ByVal Original_I022 As Global.System.Nullable(Of Short), ByVal Original_I023 As Global.System.Nullable(Of Short), ByVal Original_I030 As Global.System.Nullable(Of Short), ByVal Original_I031 As Global.System.Nullable(Of Short), ByVal Original_I032 As Global.System.Nullable(Of Short), ByVal Original_I033 As Global.System.Nullable(Of Short), ByVal Original_I040 As Global.System.Nullable(Of Short), ByVal Original_I041 As Global.System.Nullable(Of Short), ByVal Original_I042 As Global.System.Nullable(Of Short), ByVal Original_I043 As Global.System.Nullable(Of Short), ByVal Original_I050 As Global.System.Nullable(Of Short), ByVal Original_I051 As Global.System.Nullable(Of Short), ByVal Original_I052 As Global.System.Nullable(Of Short), ByVal Original_I053 As Global.System.Nullable(Of Short), ByVal Original_I054 As Global.System.Nullable(Of Short), ByVal Original_I055 As Global.System.Nullable(Of Short), ByVal Original_I056 As Global.System.Nullable(Of Short), ByVal Original_I057 As Global.System.Nullable(Of Short), ByVal Original_I058 As Global.System.Nullable(Of Short), ByVal Original_I059 As Global.System.Nullable(Of Short), ByVal Original_I060 As Global.System.Nullable(Of Short), ByVal Original_I061 As Global.System.Nullable(Of Short), ByVal Original_I062 As Global.System.Nullable(Of Short), ByVal Original_I063 As Global.System.Nullable(Of Short), ByVal Original_I064 As Global.System.Nullable(Of Short), ByVal Original_I065 As Global.System.Nullable(Of Short), ByVal Original_I066 As Global.System.Nullable(Of Short), ByVal Original_I067 As Global.System.Nullable(Of Short), ByVal Original_I068 As Global.System.Nullable(Of Short), ByVal Original_I069 As Global.System.Nullable(Of Short), ByVal Original_I070 As Global.System.Nullable(Of Short), ByVal Original_I071 As Global.System.Nullable(Of Short), ByVal Original_I072 As Global.System.Nullable(Of Short), ByVal Original_I073 As Global.System.Nullable(Of Short), ByVal Original_I074 As Global.System.Nullable(Of Short), ByVal Original_I075 As Global.System.Nullable(Of Short), ByVal Original_I076 As Global.System.Nullable(Of Short), ByVal Original_I077 As Global.System.Nullable(Of Short), ByVal Original_I078 As Global.System.Nullable(Of Short), ByVal Original_I079 As Global.System.Nullable(Of Short), ByVal Original_I080 As Global.System.Nullable(Of Short), ByVal Original_I081 As Global.System.Nullable(Of Short), ByVal Original_I082 As Global.System.Nullable(Of Short), ByVal Original_I083 As Global.System.Nullable(Of Short), ByVal Original_I084 As Global.System.Nullable(Of Short), ByVal Original_I085 As Global.System.Nullable(Of Short), ByVal Original_I086 As Global.System.Nullable(Of Short), ByVal Original_I087 As Global.System.Nullable(Of Short), ByVal Original_I088 As Global.System.Nullable(Of Short), ByVal Original_I089 As Global.System.Nullable(Of Short), ByVal Original_L020 As Global.System.Nullable(Of Integer), ByVal Original_L021 As Global.System.Nullable(Of Integer), ByVal Original_L022 As Global.System.Nullable(Of Integer), ByVal Original_L023 As Global.System.Nullable(Of Integer), ByVal Original_L024 As Global.System.Nullable(Of Integer), ByVal Original_L025 As Global.System.Nullable(Of Integer), ByVal Original_L026 As Global.System.Nullable(Of Integer), ByVal Original_L027 As Global.System.Nullable(Of Integer), ByVal Original_L028 As Global.System.Nullable(Of Integer), ByVal Original_L029 As Global.System.Nullable(Of Integer), ByVal Original_L030 As Global.System.Nullable(Of Integer), ByVal Original_L031 As Global.System.Nullable(Of Integer), ByVal Original_L032 As Global.System.Nullable(Of Integer), ByVal Original_L033 As Global.System.Nullable(Of Integer), ByVal Original_L034 As Global.System.Nullable(Of Integer), ByVal Original_L035 As Global.System.Nullable(Of Integer), ByVal Original_L036 As Global.System.Nullable(Of Integer), ByVal Original_L037 As Global.System.Nullable(Of Integer), ByVal Original_L038 As Global.System.Nullable(Of Integer), ByVal Original_L039 As Global.System.Nullable(Of Integer), ByVal Original_A010 As String, ByVal Original_A011 As String, ByVal Original_A012 As String, ByVal Original_A013 As String, ByVal Original_A014 As String, ByVal Original_A015 As String, ByVal Original_A016 As String, ByVal Original_A017 As String, ByVal Original_A018 As String, ByVal Original_A019 As String, ByVal Original_A020 As String, ByVal Original_A021 As String, ByVal Original_A022 As String, ByVal Original_A023 As String, ByVal Original_A024 As String, ByVal Original_A025 As String, ByVal Original_A026 As String, ByVal Original_A027 As String, ByVal Original_A028 As String, ByVal Original_A029 As String, ByVal Original_A030 As String, ByVal Original_A031 As String, ByVal Original_A032 As String, ByVal Original_A033 As String, ByVal Original_A034 As String, ByVal Original_A035 As String, ByVal Original_A036 As String, ByVal Original_A037 As String, ByVal Original_A038 As String, ByVal Original_A039 As String, ByVal Original_A040 As String, ByVal Original_A041 As String, ByVal Original_A042 As String, ByVal Original_A043 As String, ByVal Original_A044 As String, ByVal Original_A045 As String, ByVal Original_A046 As String, ByVal Original_A047 As String, ByVal Original_A048 As String, ByVal Original_A049 As String, ByVal Original_S010 As Global.System.Nullable(Of Single), ByVal Original_S020 As Global.System.Nullable(Of Single), ByVal Original_S021 As Global.System.Nullable(Of Single), ByVal Original_S022 As Global.System.Nullable(Of Single), ByVal Original_S023 As Global.System.Nullable(Of Single), ByVal Original_S024 As Global.System.Nullable(Of Single), ByVal Original_S030 As Global.System.Nullable(Of Single), ByVal Original_S031 As Global.System.Nullable(Of Single), ByVal Original_S032 As Global.System.Nullable(Of Single), ByVal Original_S033 As Global.System.Nullable(Of Single), ByVal Original_S034 As Global.System.Nullable(Of Single), ByVal Original_S035 As Global.System.Nullable(Of Single), ByVal Original_S036 As Global.System.Nullable(Of Single), ByVal Original_S037 As Global.System.Nullable(Of Single), ByVal Original_S038 As Global.System.Nullable(Of Single), ByVal Original_S039 As Global.System.Nullable(Of Single)) As Integer
            If (Original_B000.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(0).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(1).Value = CType(Original_B000.Value,Byte)
            Else
                Me.Adapter.DeleteCommand.Parameters(0).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (Original_L000.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(2).Value = CType(Original_L000.Value,Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (Original_L001.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(3).Value = CType(Original_L001.Value,Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            If (Original_A001 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(4).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(5).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(4).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(5).Value = CType(Original_A001,String)
            End If
            If (Original_A006 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(6).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(7).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(6).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(7).Value = CType(Original_A006,String)
            End If
            If (Original_A007 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(8).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(9).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(8).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(9).Value = CType(Original_A007,String)
            End If
            If (Original_A008 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(10).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(11).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(10).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(11).Value = CType(Original_A008,String)
            End If
            If (Original_L006.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(12).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(13).Value = CType(Original_L006.Value,Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(12).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(13).Value = Global.System.DBNull.Value
            End If
            If (Original_L007.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(14).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(15).Value = CType(Original_L007.Value,Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(14).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(15).Value = Global.System.DBNull.Value
            End If
            If (Original_I000.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(16).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(17).Value = CType(Original_I000.Value,Short)
            Else
                Me.Adapter.DeleteCommand.Parameters(16).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(17).Value = Global.System.DBNull.Value
            End If
            If (Original_I001.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(18).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(19).Value = CType(Original_I001.Value,Short)
            Else
                Me.Adapter.DeleteCommand.Parameters(18).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(19).Value = Global.System.DBNull.Value
            End If
            If (Original_I002.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(20).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(21).Value = CType(Original_I002.Value,Short)
            Else
                Me.Adapter.DeleteCommand.Parameters(20).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(21).Value = Global.System.DBNull.Value
            End If
            If (Original_I003.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(22).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(23).Value = CType(Original_I003.Value,Short)
            Else
                Me.Adapter.DeleteCommand.Parameters(22).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(23).Value = Global.System.DBNull.Value
            End If
            If (Original_I004.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(24).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(25).Value = CType(Original_I004.Value,Short)
            Else
                Me.Adapter.DeleteCommand.Parameters(24).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(25).Value = Global.System.DBNull.Value
            End If
            If (Original_I005.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(26).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(27).Value = CType(Original_I005.Value,Short)
            Else
                Me.Adapter.DeleteCommand.Parameters(26).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(27).Value = Global.System.DBNull.Value
            End If
            If (Original_D000.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(28).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(29).Value = CType(Original_D000.Value,Date)
            Else
                Me.Adapter.DeleteCommand.Parameters(28).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(29).Value = Global.System.DBNull.Value
            End If
            If (Original_D001.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(30).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(31).Value = CType(Original_D001.Value,Date)
            Else
                Me.Adapter.DeleteCommand.Parameters(30).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(31).Value = Global.System.DBNull.Value
            End If
            If (Original_D010.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(32).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(33).Value = CType(Original_D010.Value,Date)
            Else
                Me.Adapter.DeleteCommand.Parameters(32).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(33).Value = Global.System.DBNull.Value
            End If
            If (Original_D011.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(34).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(35).Value = CType(Original_D011.Value,Date)
            Else
                Me.Adapter.DeleteCommand.Parameters(34).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(35).Value = Global.System.DBNull.Value
            End If
            If (Original_D012.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(36).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(37).Value = CType(Original_D012.Value,Date)
            Else
                Me.Adapter.DeleteCommand.Parameters(36).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(37).Value = Global.System.DBNull.Value
            End If
            If (Original_D013.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(38).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(39).Value = CType(Original_D013.Value,Date)
            Else
                Me.Adapter.DeleteCommand.Parameters(38).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(39).Value = Global.System.DBNull.Value
            End If
            If (Original_D014.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(40).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(41).Value = CType(Original_D014.Value,Date)
            Else
                Me.Adapter.DeleteCommand.Parameters(40).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(41).Value = Global.System.DBNull.Value
            End If
            If (Original_D015.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(42).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(43).Value = CType(Original_D015.Value,Date)
            Else
                Me.Adapter.DeleteCommand.Parameters(42).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(43).Value = Global.System.DBNull.Value
            End If
            If (Original_C010.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(44).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(45).Value = CType(Original_C010.Value,Decimal)
            Else
                Me.Adapter.DeleteCommand.Parameters(44).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(45).Value = Global.System.DBNull.Value
            End If
            If (Original_C011.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(46).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(47).Value = CType(Original_C011.Value,Decimal)
            Else
                Me.Adapter.DeleteCommand.Parameters(46).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(47).Value = Global.System.DBNull.Value
            End If
            If (Original_I010.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(48).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(49).Value = CType(Original_I010.Value,Short)
            Else
                Me.Adapter.DeleteCommand.Parameters(48).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(49).Value = Global.System.DBNull.Value
            End If
            If (Original_I011.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(50).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(51).Value = CType(Original_I011.Value,Short)
            Else
                Me.Adapter.DeleteCommand.Parameters(50).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(51).Value = Global.System.DBNull.Value
            End If
            If (Original_L010.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(52).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(53).Value = CType(Original_L010.Value,Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(52).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(53).Value = Global.System.DBNull.Value
            End If
            If (Original_I015.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(54).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(55).Value = CType(Original_I015.Value,Short)
            Else
                Me.Adapter.DeleteCommand.Parameters(54).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(55).Value = Global.System.DBNull.Value
            End If
            If (Original_I016.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(56).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(57).Value = CType(Original_I016.Value,Short)
            Else
                Me.Adapter.DeleteCommand.Parameters(56).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(57).Value = Global.System.DBNull.Value
            End If
            If (Original_I012.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(58).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(59).Value = CType(Original_I012.Value,Short)
            Else
                Me.Adapter.DeleteCommand.Parameters(58).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(59).Value = Global.System.DBNull.Value
            End If
            If (Original_I013.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(60).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(61).Value = CType(Original_I013.Value,Short)
            Else
                Me.Adapter.DeleteCommand.Parameters(60).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(61).Value = Global.System.DBNull.Value
            End If
            If (Original_L011.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(62).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(63).Value = CType(Original_L011.Value,Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(62).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(63).Value = Global.System.DBNull.Value
            End If
            If (Original_I017.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(64).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(65).Value = CType(Original_I017.Value,Short)
            Else
                Me.Adapter.DeleteCommand.Parameters(64).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(65).Value = Global.System.DBNull.Value
            End If
            If (Original_I018.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(66).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(67).Value = CType(Original_I018.Value,Short)
            Else
                Me.Adapter.DeleteCommand.Parameters(66).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(67).Value = Global.System.DBNull.Value
            End If
            If (Original_I020.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(68).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(69).Value = CType(Original_I020.Value,Short)
            Else
                Me.Adapter.DeleteCommand.Parameters(68).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(69).Value = Global.System.DBNull.Value
            End If
            If (Original_I021.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(70).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(71).Value = CType(Original_I021.Value,Short)
            Else
                Me.Adapter.DeleteCommand.Parameters(70).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(71).Value = Global.System.DBNull.Value
            End If
            If (Original_I022.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(72).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(73).Value = CType(Original_I022.Value,Short)
            Else
                Me.Adapter.DeleteCommand.Parameters(72).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(73).Value = Global.System.DBNull.Value
            End If
            If (Original_I023.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(74).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(75).Value = CType(Original_I023.Value,Short)
            Else
                Me.Adapter.DeleteCommand.Parameters(74).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(75).Value = Global.System.DBNull.Value
            End If
            If (Original_I030.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(76).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(77).Value = CType(Original_I030.Value,Short)
            Else
                Me.Adapter.DeleteCommand.Parameters(76).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(77).Value = Global.System.DBNull.Value
            End If
            If (Original_I031.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(78).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(79).Value = CType(Original_I031.Value,Short)
            Else
                Me.Adapter.DeleteCommand.Parameters(78).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(79).Value = Global.System.DBNull.Value
            End If
            If (Original_I032.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(80).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(81).Value = CType(Original_I032.Value,Short)
            Else
                Me.Adapter.DeleteCommand.Parameters(80).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(81).Value = Global.System.DBNull.Value
            End If
            If (Original_I033.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(82).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(83).Value = CType(Original_I033.Value,Short)
            Else
                Me.Adapter.DeleteCommand.Parameters(82).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(83).Value = Global.System.DBNull.Value
            End If
            If (Original_I040.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(84).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(85).Value = CType(Original_I040.Value,Short)
            Else
                Me.Adapter.DeleteCommand.Parameters(84).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(85).Value = Global.System.DBNull.Value
            End If
            If (Original_I041.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(86).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(87).Value = CType(Original_I041.Value,Short)
            Else
                Me.Adapter.DeleteCommand.Parameters(86).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(87).Value = Global.System.DBNull.Value
            End If
            If (Original_I042.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(88).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(89).Value = CType(Original_I042.Value,Short)
            Else
                Me.Adapter.DeleteCommand.Parameters(88).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(89).Value = Global.System.DBNull.Value
            End If
            If (Original_I043.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(90).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(91).Value = CType(Original_I043.Value,Short)
            Else
                Me.Adapter.DeleteCommand.Parameters(90).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(91).Value = Global.System.DBNull.Value
            End If
            If (Original_I050.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(92).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(93).Value = CType(Original_I050.Value,Short)
            Else
                Me.Adapter.DeleteCommand.Parameters(92).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(93).Value = Global.System.DBNull.Value
            End If
            If (Original_I051.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(94).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(95).Value = CType(Original_I051.Value,Short)
            Else
                Me.Adapter.DeleteCommand.Parameters(94).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(95).Value = Global.System.DBNull.Value
            End If
            If (Original_I052.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(96).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(97).Value = CType(Original_I052.Value,Short)
            Else
                Me.Adapter.DeleteCommand.Parameters(96).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(97).Value = Global.System.DBNull.Value
            End If
            If (Original_I053.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(98).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(99).Value = CType(Original_I053.Value,Short)
            Else
                Me.Adapter.DeleteCommand.Parameters(98).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(99).Value = Global.System.DBNull.Value
            End If
            If (Original_I054.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(100).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(101).Value = CType(Original_I054.Value,Short)
            Else
                Me.Adapter.DeleteCommand.Parameters(100).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(101).Value = Global.System.DBNull.Value
            End If
            If (Original_I055.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(102).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(103).Value = CType(Original_I055.Value,Short)
            Else
                Me.Adapter.DeleteCommand.Parameters(102).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(103).Value = Global.System.DBNull.Value
            End If
            If (Original_I056.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(104).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(105).Value = CType(Original_I056.Value,Short)
            Else
                Me.Adapter.DeleteCommand.Parameters(104).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(105).Value = Global.System.DBNull.Value
            End If
            If (Original_I057.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(106).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(107).Value = CType(Original_I057.Value,Short)
            Else
                Me.Adapter.DeleteCommand.Parameters(106).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(107).Value = Global.System.DBNull.Value
            End If
            If (Original_I058.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(108).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(109).Value = CType(Original_I058.Value,Short)
            Else
                Me.Adapter.DeleteCommand.Parameters(108).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(109).Value = Global.System.DBNull.Value
            End If
            If (Original_I059.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(110).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(111).Value = CType(Original_I059.Value,Short)
            Else
                Me.Adapter.DeleteCommand.Parameters(110).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(111).Value = Global.System.DBNull.Value
            End If
            If (Original_I060.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(112).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(113).Value = CType(Original_I060.Value,Short)
            Else
                Me.Adapter.DeleteCommand.Parameters(112).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(113).Value = Global.System.DBNull.Value
            End If
            If (Original_I061.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(114).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(115).Value = CType(Original_I061.Value,Short)
            Else
                Me.Adapter.DeleteCommand.Parameters(114).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(115).Value = Global.System.DBNull.Value
            End If
            If (Original_I062.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(116).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(117).Value = CType(Original_I062.Value,Short)
            Else
                Me.Adapter.DeleteCommand.Parameters(116).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(117).Value = Global.System.DBNull.Value
            End If
            If (Original_I063.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(118).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(119).Value = CType(Original_I063.Value,Short)
            Else
                Me.Adapter.DeleteCommand.Parameters(118).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(119).Value = Global.System.DBNull.Value
            End If
            If (Original_I064.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(120).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(121).Value = CType(Original_I064.Value,Short)
            Else
                Me.Adapter.DeleteCommand.Parameters(120).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(121).Value = Global.System.DBNull.Value
            End If
            If (Original_I065.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(122).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(123).Value = CType(Original_I065.Value,Short)
            Else
                Me.Adapter.DeleteCommand.Parameters(122).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(123).Value = Global.System.DBNull.Value
            End If
            If (Original_I066.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(124).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(125).Value = CType(Original_I066.Value,Short)
            Else
                Me.Adapter.DeleteCommand.Parameters(124).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(125).Value = Global.System.DBNull.Value
            End If
            If (Original_I067.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(126).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(127).Value = CType(Original_I067.Value,Short)
            Else
                Me.Adapter.DeleteCommand.Parameters(126).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(127).Value = Global.System.DBNull.Value
            End If
            If (Original_I068.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(128).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(129).Value = CType(Original_I068.Value,Short)
            Else
                Me.Adapter.DeleteCommand.Parameters(128).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(129).Value = Global.System.DBNull.Value
            End If
            If (Original_I069.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(130).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(131).Value = CType(Original_I069.Value,Short)
            Else
                Me.Adapter.DeleteCommand.Parameters(130).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(131).Value = Global.System.DBNull.Value
            End If
            If (Original_I070.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(132).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(133).Value = CType(Original_I070.Value,Short)
            Else
                Me.Adapter.DeleteCommand.Parameters(132).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(133).Value = Global.System.DBNull.Value
            End If
            If (Original_I071.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(134).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(135).Value = CType(Original_I071.Value,Short)
            Else
                Me.Adapter.DeleteCommand.Parameters(134).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(135).Value = Global.System.DBNull.Value
            End If
            If (Original_I072.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(136).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(137).Value = CType(Original_I072.Value,Short)
            Else
                Me.Adapter.DeleteCommand.Parameters(136).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(137).Value = Global.System.DBNull.Value
            End If
            If (Original_I073.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(138).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(139).Value = CType(Original_I073.Value,Short)
            Else
                Me.Adapter.DeleteCommand.Parameters(138).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(139).Value = Global.System.DBNull.Value
            End If
            If (Original_I074.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(140).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(141).Value = CType(Original_I074.Value,Short)
            Else
                Me.Adapter.DeleteCommand.Parameters(140).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(141).Value = Global.System.DBNull.Value
            End If
            If (Original_I075.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(142).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(143).Value = CType(Original_I075.Value,Short)
            Else
                Me.Adapter.DeleteCommand.Parameters(142).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(143).Value = Global.System.DBNull.Value
            End If
            If (Original_I076.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(144).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(145).Value = CType(Original_I076.Value,Short)
            Else
                Me.Adapter.DeleteCommand.Parameters(144).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(145).Value = Global.System.DBNull.Value
            End If
            If (Original_I077.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(146).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(147).Value = CType(Original_I077.Value,Short)
            Else
                Me.Adapter.DeleteCommand.Parameters(146).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(147).Value = Global.System.DBNull.Value
            End If
            If (Original_I078.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(148).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(149).Value = CType(Original_I078.Value,Short)
            Else
                Me.Adapter.DeleteCommand.Parameters(148).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(149).Value = Global.System.DBNull.Value
            End If
            If (Original_I079.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(150).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(151).Value = CType(Original_I079.Value,Short)
            Else
                Me.Adapter.DeleteCommand.Parameters(150).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(151).Value = Global.System.DBNull.Value
            End If
            If (Original_I080.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(152).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(153).Value = CType(Original_I080.Value,Short)
            Else
                Me.Adapter.DeleteCommand.Parameters(152).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(153).Value = Global.System.DBNull.Value
            End If
            If (Original_I081.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(154).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(155).Value = CType(Original_I081.Value,Short)
            Else
                Me.Adapter.DeleteCommand.Parameters(154).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(155).Value = Global.System.DBNull.Value
            End If
            If (Original_I082.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(156).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(157).Value = CType(Original_I082.Value,Short)
            Else
                Me.Adapter.DeleteCommand.Parameters(156).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(157).Value = Global.System.DBNull.Value
            End If
            If (Original_I083.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(158).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(159).Value = CType(Original_I083.Value,Short)
            Else
                Me.Adapter.DeleteCommand.Parameters(158).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(159).Value = Global.System.DBNull.Value
            End If
            If (Original_I084.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(160).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(161).Value = CType(Original_I084.Value,Short)
            Else
                Me.Adapter.DeleteCommand.Parameters(160).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(161).Value = Global.System.DBNull.Value
            End If
            If (Original_I085.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(162).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(163).Value = CType(Original_I085.Value,Short)
            Else
                Me.Adapter.DeleteCommand.Parameters(162).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(163).Value = Global.System.DBNull.Value
            End If
            If (Original_I086.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(164).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(165).Value = CType(Original_I086.Value,Short)
            Else
                Me.Adapter.DeleteCommand.Parameters(164).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(165).Value = Global.System.DBNull.Value
            End If
            If (Original_I087.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(166).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(167).Value = CType(Original_I087.Value,Short)
            Else
                Me.Adapter.DeleteCommand.Parameters(166).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(167).Value = Global.System.DBNull.Value
            End If
            If (Original_I088.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(168).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(169).Value = CType(Original_I088.Value,Short)
            Else
                Me.Adapter.DeleteCommand.Parameters(168).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(169).Value = Global.System.DBNull.Value
            End If
            If (Original_I089.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(170).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(171).Value = CType(Original_I089.Value,Short)
            Else
                Me.Adapter.DeleteCommand.Parameters(170).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(171).Value = Global.System.DBNull.Value
            End If
            If (Original_L020.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(172).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(173).Value = CType(Original_L020.Value,Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(172).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(173).Value = Global.System.DBNull.Value
            End If
            If (Original_L021.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(174).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(175).Value = CType(Original_L021.Value,Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(174).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(175).Value = Global.System.DBNull.Value
            End If
            If (Original_L022.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(176).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(177).Value = CType(Original_L022.Value,Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(176).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(177).Value = Global.System.DBNull.Value
            End If
            If (Original_L023.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(178).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(179).Value = CType(Original_L023.Value,Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(178).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(179).Value = Global.System.DBNull.Value
            End If
            If (Original_L024.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(180).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(181).Value = CType(Original_L024.Value,Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(180).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(181).Value = Global.System.DBNull.Value
            End If
            If (Original_L025.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(182).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(183).Value = CType(Original_L025.Value,Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(182).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(183).Value = Global.System.DBNull.Value
            End If
            If (Original_L026.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(184).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(185).Value = CType(Original_L026.Value,Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(184).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(185).Value = Global.System.DBNull.Value
            End If
            If (Original_L027.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(186).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(187).Value = CType(Original_L027.Value,Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(186).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(187).Value = Global.System.DBNull.Value
            End If
            If (Original_L028.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(188).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(189).Value = CType(Original_L028.Value,Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(188).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(189).Value = Global.System.DBNull.Value
            End If
            If (Original_L029.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(190).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(191).Value = CType(Original_L029.Value,Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(190).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(191).Value = Global.System.DBNull.Value
            End If
            If (Original_L030.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(192).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(193).Value = CType(Original_L030.Value,Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(192).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(193).Value = Global.System.DBNull.Value
            End If
            If (Original_L031.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(194).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(195).Value = CType(Original_L031.Value,Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(194).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(195).Value = Global.System.DBNull.Value
            End If
            If (Original_L032.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(196).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(197).Value = CType(Original_L032.Value,Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(196).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(197).Value = Global.System.DBNull.Value
            End If
            If (Original_L033.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(198).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(199).Value = CType(Original_L033.Value,Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(198).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(199).Value = Global.System.DBNull.Value
            End If
            If (Original_L034.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(200).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(201).Value = CType(Original_L034.Value,Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(200).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(201).Value = Global.System.DBNull.Value
            End If
            If (Original_L035.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(202).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(203).Value = CType(Original_L035.Value,Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(202).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(203).Value = Global.System.DBNull.Value
            End If
            If (Original_L036.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(204).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(205).Value = CType(Original_L036.Value,Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(204).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(205).Value = Global.System.DBNull.Value
            End If
            If (Original_L037.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(206).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(207).Value = CType(Original_L037.Value,Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(206).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(207).Value = Global.System.DBNull.Value
            End If
            If (Original_L038.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(208).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(209).Value = CType(Original_L038.Value,Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(208).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(209).Value = Global.System.DBNull.Value
            End If
            If (Original_L039.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(210).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(211).Value = CType(Original_L039.Value,Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(210).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(211).Value = Global.System.DBNull.Value
            End If
            If (Original_A010 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(212).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(213).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(212).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(213).Value = CType(Original_A010,String)
            End If
            If (Original_A011 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(214).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(215).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(214).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(215).Value = CType(Original_A011,String)
            End If
            If (Original_A012 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(216).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(217).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(216).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(217).Value = CType(Original_A012,String)
            End If
            If (Original_A013 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(218).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(219).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(218).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(219).Value = CType(Original_A013,String)
            End If
            If (Original_A014 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(220).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(221).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(220).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(221).Value = CType(Original_A014,String)
            End If
            If (Original_A015 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(222).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(223).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(222).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(223).Value = CType(Original_A015,String)
            End If
            If (Original_A016 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(224).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(225).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(224).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(225).Value = CType(Original_A016,String)
            End If
            If (Original_A017 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(226).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(227).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(226).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(227).Value = CType(Original_A017,String)
            End If
            If (Original_A018 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(228).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(229).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(228).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(229).Value = CType(Original_A018,String)
            End If
            If (Original_A019 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(230).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(231).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(230).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(231).Value = CType(Original_A019,String)
            End If
            If (Original_A020 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(232).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(233).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(232).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(233).Value = CType(Original_A020,String)
            End If
            If (Original_A021 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(234).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(235).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(234).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(235).Value = CType(Original_A021,String)
            End If
            If (Original_A022 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(236).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(237).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(236).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(237).Value = CType(Original_A022,String)
            End If
            If (Original_A023 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(238).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(239).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(238).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(239).Value = CType(Original_A023,String)
            End If
            If (Original_A024 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(240).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(241).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(240).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(241).Value = CType(Original_A024,String)
            End If
            If (Original_A025 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(242).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(243).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(242).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(243).Value = CType(Original_A025,String)
            End If
            If (Original_A026 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(244).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(245).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(244).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(245).Value = CType(Original_A026,String)
            End If
            If (Original_A027 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(246).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(247).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(246).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(247).Value = CType(Original_A027,String)
            End If
            If (Original_A028 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(248).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(249).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(248).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(249).Value = CType(Original_A028,String)
            End If
            If (Original_A029 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(250).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(251).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(250).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(251).Value = CType(Original_A029,String)
            End If
            If (Original_A030 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(252).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(253).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(252).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(253).Value = CType(Original_A030,String)
            End If
            If (Original_A031 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(254).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(255).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(254).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(255).Value = CType(Original_A031,String)
            End If
            If (Original_A032 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(256).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(257).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(256).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(257).Value = CType(Original_A032,String)
            End If
            If (Original_A033 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(258).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(259).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(258).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(259).Value = CType(Original_A033,String)
            End If
            If (Original_A034 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(260).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(261).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(260).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(261).Value = CType(Original_A034,String)
            End If
            If (Original_A035 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(262).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(263).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(262).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(263).Value = CType(Original_A035,String)
            End If
            If (Original_A036 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(264).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(265).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(264).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(265).Value = CType(Original_A036,String)
            End If
            If (Original_A037 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(266).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(267).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(266).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(267).Value = CType(Original_A037,String)
            End If
            If (Original_A038 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(268).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(269).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(268).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(269).Value = CType(Original_A038,String)
            End If
            If (Original_A039 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(270).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(271).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(270).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(271).Value = CType(Original_A039,String)
            End If
            If (Original_A040 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(272).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(273).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(272).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(273).Value = CType(Original_A040,String)
            End If
            If (Original_A041 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(274).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(275).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(274).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(275).Value = CType(Original_A041,String)
            End If
            If (Original_A042 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(276).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(277).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(276).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(277).Value = CType(Original_A042,String)
            End If
            If (Original_A043 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(278).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(279).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(278).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(279).Value = CType(Original_A043,String)
            End If
            If (Original_A044 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(280).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(281).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(280).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(281).Value = CType(Original_A044,String)
            End If
            If (Original_A045 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(282).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(283).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(282).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(283).Value = CType(Original_A045,String)
            End If
            If (Original_A046 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(284).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(285).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(284).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(285).Value = CType(Original_A046,String)
            End If
            If (Original_A047 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(286).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(287).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(286).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(287).Value = CType(Original_A047,String)
            End If
            If (Original_A048 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(288).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(289).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(288).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(289).Value = CType(Original_A048,String)
            End If
            If (Original_A049 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(290).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(291).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(290).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(291).Value = CType(Original_A049,String)
            End If
            If (Original_S010.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(292).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(293).Value = CType(Original_S010.Value,Single)
            Else
                Me.Adapter.DeleteCommand.Parameters(292).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(293).Value = Global.System.DBNull.Value
            End If
            If (Original_S020.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(294).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(295).Value = CType(Original_S020.Value,Single)
            Else
                Me.Adapter.DeleteCommand.Parameters(294).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(295).Value = Global.System.DBNull.Value
            End If
            If (Original_S021.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(296).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(297).Value = CType(Original_S021.Value,Single)
            Else
                Me.Adapter.DeleteCommand.Parameters(296).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(297).Value = Global.System.DBNull.Value
            End If
            If (Original_S022.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(298).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(299).Value = CType(Original_S022.Value,Single)
            Else
                Me.Adapter.DeleteCommand.Parameters(298).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(299).Value = Global.System.DBNull.Value
            End If
            If (Original_S023.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(300).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(301).Value = CType(Original_S023.Value,Single)
            Else
                Me.Adapter.DeleteCommand.Parameters(300).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(301).Value = Global.System.DBNull.Value
            End If
            If (Original_S024.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(302).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(303).Value = CType(Original_S024.Value,Single)
            Else
                Me.Adapter.DeleteCommand.Parameters(302).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(303).Value = Global.System.DBNull.Value
            End If
            If (Original_S030.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(304).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(305).Value = CType(Original_S030.Value,Single)
            Else
                Me.Adapter.DeleteCommand.Parameters(304).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(305).Value = Global.System.DBNull.Value
            End If
            If (Original_S031.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(306).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(307).Value = CType(Original_S031.Value,Single)
            Else
                Me.Adapter.DeleteCommand.Parameters(306).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(307).Value = Global.System.DBNull.Value
            End If
            If (Original_S032.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(308).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(309).Value = CType(Original_S032.Value,Single)
            Else
                Me.Adapter.DeleteCommand.Parameters(308).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(309).Value = Global.System.DBNull.Value
            End If
            If (Original_S033.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(310).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(311).Value = CType(Original_S033.Value,Single)
            Else
                Me.Adapter.DeleteCommand.Parameters(310).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(311).Value = Global.System.DBNull.Value
            End If
            If (Original_S034.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(312).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(313).Value = CType(Original_S034.Value,Single)
            Else
                Me.Adapter.DeleteCommand.Parameters(312).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(313).Value = Global.System.DBNull.Value
            End If
            If (Original_S035.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(314).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(315).Value = CType(Original_S035.Value,Single)
            Else
                Me.Adapter.DeleteCommand.Parameters(314).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(315).Value = Global.System.DBNull.Value
            End If
            If (Original_S036.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(316).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(317).Value = CType(Original_S036.Value,Single)
            Else
                Me.Adapter.DeleteCommand.Parameters(316).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(317).Value = Global.System.DBNull.Value
            End If
            If (Original_S037.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(318).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(319).Value = CType(Original_S037.Value,Single)
            Else
                Me.Adapter.DeleteCommand.Parameters(318).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(319).Value = Global.System.DBNull.Value
            End If
            If (Original_S038.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(320).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(321).Value = CType(Original_S038.Value,Single)
            Else
                Me.Adapter.DeleteCommand.Parameters(320).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(321).Value = Global.System.DBNull.Value
            End If
            If (Original_S039.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(322).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(323).Value = CType(Original_S039.Value,Single)
            Else
                Me.Adapter.DeleteCommand.Parameters(322).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(323).Value = Global.System.DBNull.Value
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.DeleteCommand.Connection.State
            If ((Me.Adapter.DeleteCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.DeleteCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.DeleteCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.DeleteCommand.Connection.Close
                End If
            End Try
        End Function
        
    End Class
    
End Namespace
