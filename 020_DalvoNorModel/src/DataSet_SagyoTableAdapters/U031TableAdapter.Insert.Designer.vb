Option Strict Off
Option Explicit On

Namespace DataSet_SagyoTableAdapters
    
    Partial Public Class U031TableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overloads Overridable Function Insert( _
                    ByVal B000 As Global.System.Nullable(Of Byte),  _
                    ByVal L000 As Global.System.Nullable(Of Integer),  _
                    ByVal L001 As Global.System.Nullable(Of Integer),  _
                    ByVal A001 As String,  _
                    ByVal A006 As String,  _
                    ByVal A007 As String,  _
                    ByVal A008 As String,  _
                    ByVal L006 As Global.System.Nullable(Of Integer),  _
                    ByVal L007 As Global.System.Nullable(Of Integer),  _
                    ByVal I000 As Global.System.Nullable(Of Short),  _
                    ByVal I001 As Global.System.Nullable(Of Short),  _
                    ByVal I002 As Global.System.Nullable(Of Short),  _
                    ByVal I003 As Global.System.Nullable(Of Short),  _
                    ByVal I004 As Global.System.Nullable(Of Short),  _
                    ByVal I005 As Global.System.Nullable(Of Short),  _
                    ByVal D000 As Global.System.Nullable(Of Date),  _
                    ByVal D001 As Global.System.Nullable(Of Date),  _
                    ByVal D010 As Global.System.Nullable(Of Date),  _
                    ByVal D011 As Global.System.Nullable(Of Date),  _
                    ByVal D012 As Global.System.Nullable(Of Date),  _
                    ByVal D013 As Global.System.Nullable(Of Date),  _
                    ByVal D014 As Global.System.Nullable(Of Date),  _
                    ByVal D015 As Global.System.Nullable(Of Date),  _
                    ByVal E010 As Byte(),  _
                    ByVal C010 As Global.System.Nullable(Of Decimal),  _
                    ByVal C011 As Global.System.Nullable(Of Decimal),  _
                    ByVal I010 As Global.System.Nullable(Of Short),  _
                    ByVal I011 As Global.System.Nullable(Of Short),  _
                    ByVal L010 As Global.System.Nullable(Of Integer),  _
                    ByVal I015 As Global.System.Nullable(Of Short),  _
                    ByVal I016 As Global.System.Nullable(Of Short),  _
                    ByVal I012 As Global.System.Nullable(Of Short),  _
                    ByVal I013 As Global.System.Nullable(Of Short),  _
                    ByVal L011 As Global.System.Nullable(Of Integer),  _
                    ByVal I017 As Global.System.Nullable(Of Short),  _
                    ByVal I018 As Global.System.Nullable(Of Short),  _
                    ByVal I020 As Global.System.Nullable(Of Short),  _
                    ByVal I021 As Global.System.Nullable(Of Short),  _
                    ByVal I022 As Global.System.Nullable(Of Short),  _
                    ByVal I023 As Global.System.Nullable(Of Short),  _
                    ByVal I030 As Global.System.Nullable(Of Short),  _
                    ByVal I031 As Global.System.Nullable(Of Short),  _
                    ByVal I032 As Global.System.Nullable(Of Short),  _
                    ByVal I033 As Global.System.Nullable(Of Short),  _
                    ByVal I040 As Global.System.Nullable(Of Short),  _
                    ByVal I041 As Global.System.Nullable(Of Short),  _
                    ByVal I042 As Global.System.Nullable(Of Short),  _
                    ByVal I043 As Global.System.Nullable(Of Short),  _
                    ByVal I050 As Global.System.Nullable(Of Short),  _
                    ByVal I051 As Global.System.Nullable(Of Short),  _
                    ByVal I052 As Global.System.Nullable(Of Short),  _
                    ByVal I053 As Global.System.Nullable(Of Short),  _
                    ByVal I054 As Global.System.Nullable(Of Short),  _
                    ByVal I055 As Global.System.Nullable(Of Short),  _
                    ByVal I056 As Global.System.Nullable(Of Short),  _
                    ByVal I057 As Global.System.Nullable(Of Short),  _
                    ByVal I058 As Global.System.Nullable(Of Short),  _
                    ByVal I059 As Global.System.Nullable(Of Short),  _
                    ByVal I060 As Global.System.Nullable(Of Short),  _
                    ByVal I061 As Global.System.Nullable(Of Short),  _
                    ByVal I062 As Global.System.Nullable(Of Short),  _
                    ByVal I063 As Global.System.Nullable(Of Short),  _
                    ByVal I064 As Global.System.Nullable(Of Short),  _
                    ByVal I065 As Global.System.Nullable(Of Short),  _
                    ByVal I066 As Global.System.Nullable(Of Short),  _
                    ByVal I067 As Global.System.Nullable(Of Short),  _
                    ByVal I068 As Global.System.Nullable(Of Short),  _
                    ByVal I069 As Global.System.Nullable(Of Short),  _
                    ByVal I070 As Global.System.Nullable(Of Short),  _
                    ByVal I071 As Global.System.Nullable(Of Short),  _
                    ByVal I072 As Global.System.Nullable(Of Short),  _
                    ByVal I073 As Global.System.Nullable(Of Short),  _
                    ByVal I074 As Global.System.Nullable(Of Short),  _
                    ByVal I075 As Global.System.Nullable(Of Short),  _
                    ByVal I076 As Global.System.Nullable(Of Short),  _
                    ByVal I077 As Global.System.Nullable(Of Short),  _
                    ByVal I078 As Global.System.Nullable(Of Short),  _
                    ByVal I079 As Global.System.Nullable(Of Short),  _
                    ByVal I080 As Global.System.Nullable(Of Short),  _
                    ByVal I081 As Global.System.Nullable(Of Short),  _
                    ByVal I082 As Global.System.Nullable(Of Short),  _
                    ByVal I083 As Global.System.Nullable(Of Short),  _
                    ByVal I084 As Global.System.Nullable(Of Short),  _
                    ByVal I085 As Global.System.Nullable(Of Short),  _
                    ByVal I086 As Global.System.Nullable(Of Short),  _
                    ByVal I087 As Global.System.Nullable(Of Short),  _
                    ByVal I088 As Global.System.Nullable(Of Short),  _
                    ByVal I089 As Global.System.Nullable(Of Short),  _
                    ByVal L020 As Global.System.Nullable(Of Integer),  _
                    ByVal L021 As Global.System.Nullable(Of Integer),  _
                    ByVal L022 As Global.System.Nullable(Of Integer),  _
                    ByVal L023 As Global.System.Nullable(Of Integer),  _
                    ByVal L024 As Global.System.Nullable(Of Integer),  _
                    ByVal L025 As Global.System.Nullable(Of Integer),  _
                    ByVal L026 As Global.System.Nullable(Of Integer),  _
                    ByVal L027 As Global.System.Nullable(Of Integer),  _
                    ByVal L028 As Global.System.Nullable(Of Integer),  _
                    ByVal L029 As Global.System.Nullable(Of Integer),  _
                    ByVal L030 As Global.System.Nullable(Of Integer),  _
                    ByVal L031 As Global.System.Nullable(Of Integer),  _
                    ByVal L032 As Global.System.Nullable(Of Integer),  _
                    ByVal L033 As Global.System.Nullable(Of Integer),  _
                    ByVal L034 As Global.System.Nullable(Of Integer),  _
                    ByVal L035 As Global.System.Nullable(Of Integer),  _
                    ByVal L036 As Global.System.Nullable(Of Integer),  _
                    ByVal L037 As Global.System.Nullable(Of Integer),  _
                    ByVal L038 As Global.System.Nullable(Of Integer),  _
                    ByVal L039 As Global.System.Nullable(Of Integer),  _
                    ByVal A010 As String,  _
                    ByVal A011 As String,  _
                    ByVal A012 As String,  _
                    ByVal A013 As String,  _
                    ByVal A014 As String,  _
                    ByVal A015 As String,  _
                    ByVal A016 As String,  _
                    ByVal A017 As String,  _
                    ByVal A018 As String,  _
                    ByVal A019 As String,  _
                    ByVal A020 As String,  _
                    ByVal A021 As String,  _
                    ByVal A022 As String,  _
                    ByVal A023 As String,  _
                    ByVal A024 As String,  _
                    ByVal A025 As String,  _
                    ByVal A026 As String,  _
                    ByVal A027 As String,  _
                    ByVal A028 As String,  _
                    ByVal A029 As String,  _
                    ByVal A030 As String,  _
                    ByVal A031 As String,  _
                    ByVal A032 As String,  _
                    ByVal A033 As String,  _
                    ByVal A034 As String,  _
                    ByVal A035 As String,  _
                    ByVal A036 As String,  _
                    ByVal A037 As String,  _
                    ByVal A038 As String,  _
                    ByVal A039 As String,  _
                    ByVal A040 As String,  _
                    ByVal A041 As String,  _
                    ByVal A042 As String,  _
                    ByVal A043 As String,  _
                    ByVal A044 As String,  _
                    ByVal A045 As String,  _
                    ByVal A046 As String,  _
                    ByVal A047 As String,  _
                    ByVal A048 As String,  _
                    ByVal A049 As String,  _
                    ByVal M010 As String,  _
                    ByVal M011 As String,  _
                    ByVal M012 As String,  _
                    ByVal M013 As String,  _
                    ByVal M014 As String,  _
                    ByVal M015 As String,  _
                    ByVal M020 As String,  _
                    ByVal M021 As String,  _
                    ByVal M022 As String,  _
                    ByVal M023 As String,  _
                    ByVal M024 As String,  _
                    ByVal M025 As String,  _
                    ByVal M030 As String,  _
                    ByVal M031 As String,  _
                    ByVal M032 As String,  _
                    ByVal M033 As String,  _
                    ByVal M034 As String,  _
                    ByVal M035 As String,  _
                    ByVal M100 As String,  _
                    ByVal M101 As String,  _
                    ByVal M102 As String,  _
                    ByVal M103 As String,  _
                    ByVal M104 As String,  _
                    ByVal M105 As String,  _
                    ByVal M106 As String,  _
                    ByVal M107 As String,  _
                    ByVal M108 As String,  _
                    ByVal M109 As String,  _
                    ByVal M110 As String,  _
                    ByVal M111 As String,  _
                    ByVal M112 As String,  _
                    ByVal M113 As String,  _
                    ByVal M114 As String,  _
                    ByVal M115 As String,  _
                    ByVal M116 As String,  _
                    ByVal M117 As String,  _
                    ByVal M118 As String,  _
                    ByVal M119 As String,  _
                    ByVal M150 As String,  _
                    ByVal M151 As String,  _
                    ByVal M152 As String,  _
                    ByVal M153 As String,  _
                    ByVal M154 As String,  _
                    ByVal M155 As String,  _
                    ByVal M156 As String,  _
                    ByVal M157 As String,  _
                    ByVal M158 As String,  _
                    ByVal M159 As String,  _
                    ByVal S010 As Global.System.Nullable(Of Single),  _
                    ByVal S020 As Global.System.Nullable(Of Single),  _
                    ByVal S021 As Global.System.Nullable(Of Single),  _
                    ByVal S022 As Global.System.Nullable(Of Single),  _
                    ByVal S023 As Global.System.Nullable(Of Single),  _
                    ByVal S024 As Global.System.Nullable(Of Single),  _
                    ByVal S030 As Global.System.Nullable(Of Single),  _
                    ByVal S031 As Global.System.Nullable(Of Single),  _
                    ByVal S032 As Global.System.Nullable(Of Single),  _
                    ByVal S033 As Global.System.Nullable(Of Single),  _
                    ByVal S034 As Global.System.Nullable(Of Single),  _
                    ByVal S035 As Global.System.Nullable(Of Single),  _
                    ByVal S036 As Global.System.Nullable(Of Single),  _
                    ByVal S037 As Global.System.Nullable(Of Single),  _
                    ByVal S038 As Global.System.Nullable(Of Single),  _
                    ByVal S039 As Global.System.Nullable(Of Single),  _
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
            If (A001 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(A001,String)
            End If
            If (A006 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(A006,String)
            End If
            If (A007 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(A007,String)
            End If
            If (A008 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(A008,String)
            End If
            If (L006.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(L006.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
            End If
            If (L007.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(L007.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
            End If
            If (I000.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(9).Value = CType(I000.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = Global.System.DBNull.Value
            End If
            If (I001.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(I001.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = Global.System.DBNull.Value
            End If
            If (I002.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(11).Value = CType(I002.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(11).Value = Global.System.DBNull.Value
            End If
            If (I003.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(12).Value = CType(I003.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(12).Value = Global.System.DBNull.Value
            End If
            If (I004.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(13).Value = CType(I004.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(13).Value = Global.System.DBNull.Value
            End If
            If (I005.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(14).Value = CType(I005.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(14).Value = Global.System.DBNull.Value
            End If
            If (D000.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(15).Value = CType(D000.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(15).Value = Global.System.DBNull.Value
            End If
            If (D001.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(16).Value = CType(D001.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(16).Value = Global.System.DBNull.Value
            End If
            If (D010.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(17).Value = CType(D010.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(17).Value = Global.System.DBNull.Value
            End If
            If (D011.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(18).Value = CType(D011.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(18).Value = Global.System.DBNull.Value
            End If
            If (D012.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(19).Value = CType(D012.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(19).Value = Global.System.DBNull.Value
            End If
            If (D013.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(20).Value = CType(D013.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(20).Value = Global.System.DBNull.Value
            End If
            If (D014.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(21).Value = CType(D014.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(21).Value = Global.System.DBNull.Value
            End If
            If (D015.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(22).Value = CType(D015.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(22).Value = Global.System.DBNull.Value
            End If
            If (E010 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(23).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(23).Value = CType(E010,Byte())
            End If
            If (C010.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(24).Value = CType(C010.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(24).Value = Global.System.DBNull.Value
            End If
            If (C011.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(25).Value = CType(C011.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(25).Value = Global.System.DBNull.Value
            End If
            If (I010.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(26).Value = CType(I010.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(26).Value = Global.System.DBNull.Value
            End If
            If (I011.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(27).Value = CType(I011.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(27).Value = Global.System.DBNull.Value
            End If
            If (L010.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(28).Value = CType(L010.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(28).Value = Global.System.DBNull.Value
            End If
            If (I015.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(29).Value = CType(I015.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(29).Value = Global.System.DBNull.Value
            End If
            If (I016.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(30).Value = CType(I016.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(30).Value = Global.System.DBNull.Value
            End If
            If (I012.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(31).Value = CType(I012.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(31).Value = Global.System.DBNull.Value
            End If
            If (I013.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(32).Value = CType(I013.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(32).Value = Global.System.DBNull.Value
            End If
            If (L011.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(33).Value = CType(L011.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(33).Value = Global.System.DBNull.Value
            End If
            If (I017.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(34).Value = CType(I017.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(34).Value = Global.System.DBNull.Value
            End If
            If (I018.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(35).Value = CType(I018.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(35).Value = Global.System.DBNull.Value
            End If
            If (I020.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(36).Value = CType(I020.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(36).Value = Global.System.DBNull.Value
            End If
            If (I021.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(37).Value = CType(I021.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(37).Value = Global.System.DBNull.Value
            End If
            If (I022.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(38).Value = CType(I022.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(38).Value = Global.System.DBNull.Value
            End If
            If (I023.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(39).Value = CType(I023.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(39).Value = Global.System.DBNull.Value
            End If
            If (I030.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(40).Value = CType(I030.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(40).Value = Global.System.DBNull.Value
            End If
            If (I031.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(41).Value = CType(I031.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(41).Value = Global.System.DBNull.Value
            End If
            If (I032.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(42).Value = CType(I032.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(42).Value = Global.System.DBNull.Value
            End If
            If (I033.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(43).Value = CType(I033.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(43).Value = Global.System.DBNull.Value
            End If
            If (I040.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(44).Value = CType(I040.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(44).Value = Global.System.DBNull.Value
            End If
            If (I041.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(45).Value = CType(I041.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(45).Value = Global.System.DBNull.Value
            End If
            If (I042.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(46).Value = CType(I042.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(46).Value = Global.System.DBNull.Value
            End If
            If (I043.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(47).Value = CType(I043.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(47).Value = Global.System.DBNull.Value
            End If
            If (I050.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(48).Value = CType(I050.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(48).Value = Global.System.DBNull.Value
            End If
            If (I051.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(49).Value = CType(I051.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(49).Value = Global.System.DBNull.Value
            End If
            If (I052.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(50).Value = CType(I052.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(50).Value = Global.System.DBNull.Value
            End If
            If (I053.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(51).Value = CType(I053.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(51).Value = Global.System.DBNull.Value
            End If
            If (I054.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(52).Value = CType(I054.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(52).Value = Global.System.DBNull.Value
            End If
            If (I055.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(53).Value = CType(I055.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(53).Value = Global.System.DBNull.Value
            End If
            If (I056.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(54).Value = CType(I056.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(54).Value = Global.System.DBNull.Value
            End If
            If (I057.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(55).Value = CType(I057.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(55).Value = Global.System.DBNull.Value
            End If
            If (I058.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(56).Value = CType(I058.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(56).Value = Global.System.DBNull.Value
            End If
            If (I059.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(57).Value = CType(I059.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(57).Value = Global.System.DBNull.Value
            End If
            If (I060.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(58).Value = CType(I060.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(58).Value = Global.System.DBNull.Value
            End If
            If (I061.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(59).Value = CType(I061.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(59).Value = Global.System.DBNull.Value
            End If
            If (I062.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(60).Value = CType(I062.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(60).Value = Global.System.DBNull.Value
            End If
            If (I063.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(61).Value = CType(I063.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(61).Value = Global.System.DBNull.Value
            End If
            If (I064.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(62).Value = CType(I064.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(62).Value = Global.System.DBNull.Value
            End If
            If (I065.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(63).Value = CType(I065.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(63).Value = Global.System.DBNull.Value
            End If
            If (I066.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(64).Value = CType(I066.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(64).Value = Global.System.DBNull.Value
            End If
            If (I067.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(65).Value = CType(I067.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(65).Value = Global.System.DBNull.Value
            End If
            If (I068.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(66).Value = CType(I068.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(66).Value = Global.System.DBNull.Value
            End If
            If (I069.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(67).Value = CType(I069.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(67).Value = Global.System.DBNull.Value
            End If
            If (I070.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(68).Value = CType(I070.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(68).Value = Global.System.DBNull.Value
            End If
            If (I071.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(69).Value = CType(I071.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(69).Value = Global.System.DBNull.Value
            End If
            If (I072.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(70).Value = CType(I072.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(70).Value = Global.System.DBNull.Value
            End If
            If (I073.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(71).Value = CType(I073.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(71).Value = Global.System.DBNull.Value
            End If
            If (I074.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(72).Value = CType(I074.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(72).Value = Global.System.DBNull.Value
            End If
            If (I075.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(73).Value = CType(I075.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(73).Value = Global.System.DBNull.Value
            End If
            If (I076.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(74).Value = CType(I076.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(74).Value = Global.System.DBNull.Value
            End If
            If (I077.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(75).Value = CType(I077.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(75).Value = Global.System.DBNull.Value
            End If
            If (I078.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(76).Value = CType(I078.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(76).Value = Global.System.DBNull.Value
            End If
            If (I079.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(77).Value = CType(I079.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(77).Value = Global.System.DBNull.Value
            End If
            If (I080.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(78).Value = CType(I080.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(78).Value = Global.System.DBNull.Value
            End If
            If (I081.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(79).Value = CType(I081.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(79).Value = Global.System.DBNull.Value
            End If
            If (I082.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(80).Value = CType(I082.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(80).Value = Global.System.DBNull.Value
            End If
            If (I083.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(81).Value = CType(I083.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(81).Value = Global.System.DBNull.Value
            End If
            If (I084.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(82).Value = CType(I084.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(82).Value = Global.System.DBNull.Value
            End If
            If (I085.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(83).Value = CType(I085.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(83).Value = Global.System.DBNull.Value
            End If
            If (I086.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(84).Value = CType(I086.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(84).Value = Global.System.DBNull.Value
            End If
            If (I087.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(85).Value = CType(I087.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(85).Value = Global.System.DBNull.Value
            End If
            If (I088.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(86).Value = CType(I088.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(86).Value = Global.System.DBNull.Value
            End If
            If (I089.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(87).Value = CType(I089.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(87).Value = Global.System.DBNull.Value
            End If
            If (L020.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(88).Value = CType(L020.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(88).Value = Global.System.DBNull.Value
            End If
            If (L021.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(89).Value = CType(L021.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(89).Value = Global.System.DBNull.Value
            End If
            If (L022.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(90).Value = CType(L022.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(90).Value = Global.System.DBNull.Value
            End If
            If (L023.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(91).Value = CType(L023.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(91).Value = Global.System.DBNull.Value
            End If
            If (L024.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(92).Value = CType(L024.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(92).Value = Global.System.DBNull.Value
            End If
            If (L025.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(93).Value = CType(L025.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(93).Value = Global.System.DBNull.Value
            End If
            If (L026.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(94).Value = CType(L026.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(94).Value = Global.System.DBNull.Value
            End If
            If (L027.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(95).Value = CType(L027.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(95).Value = Global.System.DBNull.Value
            End If
            If (L028.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(96).Value = CType(L028.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(96).Value = Global.System.DBNull.Value
            End If
            If (L029.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(97).Value = CType(L029.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(97).Value = Global.System.DBNull.Value
            End If
            If (L030.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(98).Value = CType(L030.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(98).Value = Global.System.DBNull.Value
            End If
            If (L031.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(99).Value = CType(L031.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(99).Value = Global.System.DBNull.Value
            End If
            If (L032.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(100).Value = CType(L032.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(100).Value = Global.System.DBNull.Value
            End If
            If (L033.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(101).Value = CType(L033.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(101).Value = Global.System.DBNull.Value
            End If
            If (L034.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(102).Value = CType(L034.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(102).Value = Global.System.DBNull.Value
            End If
            If (L035.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(103).Value = CType(L035.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(103).Value = Global.System.DBNull.Value
            End If
            If (L036.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(104).Value = CType(L036.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(104).Value = Global.System.DBNull.Value
            End If
            If (L037.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(105).Value = CType(L037.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(105).Value = Global.System.DBNull.Value
            End If
            If (L038.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(106).Value = CType(L038.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(106).Value = Global.System.DBNull.Value
            End If
            If (L039.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(107).Value = CType(L039.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(107).Value = Global.System.DBNull.Value
            End If
            If (A010 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(108).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(108).Value = CType(A010,String)
            End If
            If (A011 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(109).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(109).Value = CType(A011,String)
            End If
            If (A012 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(110).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(110).Value = CType(A012,String)
            End If
            If (A013 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(111).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(111).Value = CType(A013,String)
            End If
            If (A014 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(112).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(112).Value = CType(A014,String)
            End If
            If (A015 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(113).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(113).Value = CType(A015,String)
            End If
            If (A016 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(114).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(114).Value = CType(A016,String)
            End If
            If (A017 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(115).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(115).Value = CType(A017,String)
            End If
            If (A018 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(116).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(116).Value = CType(A018,String)
            End If
            If (A019 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(117).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(117).Value = CType(A019,String)
            End If
            If (A020 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(118).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(118).Value = CType(A020,String)
            End If
            If (A021 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(119).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(119).Value = CType(A021,String)
            End If
            If (A022 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(120).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(120).Value = CType(A022,String)
            End If
            If (A023 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(121).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(121).Value = CType(A023,String)
            End If
            If (A024 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(122).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(122).Value = CType(A024,String)
            End If
            If (A025 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(123).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(123).Value = CType(A025,String)
            End If
            If (A026 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(124).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(124).Value = CType(A026,String)
            End If
            If (A027 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(125).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(125).Value = CType(A027,String)
            End If
            If (A028 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(126).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(126).Value = CType(A028,String)
            End If
            If (A029 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(127).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(127).Value = CType(A029,String)
            End If
            If (A030 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(128).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(128).Value = CType(A030,String)
            End If
            If (A031 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(129).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(129).Value = CType(A031,String)
            End If
            If (A032 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(130).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(130).Value = CType(A032,String)
            End If
            If (A033 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(131).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(131).Value = CType(A033,String)
            End If
            If (A034 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(132).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(132).Value = CType(A034,String)
            End If
            If (A035 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(133).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(133).Value = CType(A035,String)
            End If
            If (A036 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(134).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(134).Value = CType(A036,String)
            End If
            If (A037 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(135).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(135).Value = CType(A037,String)
            End If
            If (A038 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(136).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(136).Value = CType(A038,String)
            End If
            If (A039 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(137).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(137).Value = CType(A039,String)
            End If
            If (A040 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(138).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(138).Value = CType(A040,String)
            End If
            If (A041 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(139).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(139).Value = CType(A041,String)
            End If
            If (A042 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(140).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(140).Value = CType(A042,String)
            End If
            If (A043 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(141).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(141).Value = CType(A043,String)
            End If
            If (A044 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(142).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(142).Value = CType(A044,String)
            End If
            If (A045 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(143).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(143).Value = CType(A045,String)
            End If
            If (A046 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(144).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(144).Value = CType(A046,String)
            End If
            If (A047 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(145).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(145).Value = CType(A047,String)
            End If
            If (A048 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(146).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(146).Value = CType(A048,String)
            End If
            If (A049 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(147).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(147).Value = CType(A049,String)
            End If
            If (M010 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(148).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(148).Value = CType(M010,String)
            End If
            If (M011 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(149).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(149).Value = CType(M011,String)
            End If
            If (M012 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(150).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(150).Value = CType(M012,String)
            End If
            If (M013 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(151).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(151).Value = CType(M013,String)
            End If
            If (M014 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(152).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(152).Value = CType(M014,String)
            End If
            If (M015 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(153).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(153).Value = CType(M015,String)
            End If
            If (M020 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(154).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(154).Value = CType(M020,String)
            End If
            If (M021 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(155).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(155).Value = CType(M021,String)
            End If
            If (M022 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(156).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(156).Value = CType(M022,String)
            End If
            If (M023 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(157).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(157).Value = CType(M023,String)
            End If
            If (M024 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(158).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(158).Value = CType(M024,String)
            End If
            If (M025 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(159).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(159).Value = CType(M025,String)
            End If
            If (M030 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(160).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(160).Value = CType(M030,String)
            End If
            If (M031 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(161).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(161).Value = CType(M031,String)
            End If
            If (M032 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(162).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(162).Value = CType(M032,String)
            End If
            If (M033 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(163).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(163).Value = CType(M033,String)
            End If
            If (M034 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(164).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(164).Value = CType(M034,String)
            End If
            If (M035 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(165).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(165).Value = CType(M035,String)
            End If
            If (M100 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(166).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(166).Value = CType(M100,String)
            End If
            If (M101 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(167).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(167).Value = CType(M101,String)
            End If
            If (M102 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(168).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(168).Value = CType(M102,String)
            End If
            If (M103 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(169).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(169).Value = CType(M103,String)
            End If
            If (M104 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(170).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(170).Value = CType(M104,String)
            End If
            If (M105 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(171).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(171).Value = CType(M105,String)
            End If
            If (M106 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(172).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(172).Value = CType(M106,String)
            End If
            If (M107 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(173).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(173).Value = CType(M107,String)
            End If
            If (M108 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(174).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(174).Value = CType(M108,String)
            End If
            If (M109 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(175).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(175).Value = CType(M109,String)
            End If
            If (M110 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(176).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(176).Value = CType(M110,String)
            End If
            If (M111 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(177).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(177).Value = CType(M111,String)
            End If
            If (M112 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(178).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(178).Value = CType(M112,String)
            End If
            If (M113 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(179).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(179).Value = CType(M113,String)
            End If
            If (M114 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(180).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(180).Value = CType(M114,String)
            End If
            If (M115 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(181).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(181).Value = CType(M115,String)
            End If
            If (M116 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(182).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(182).Value = CType(M116,String)
            End If
            If (M117 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(183).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(183).Value = CType(M117,String)
            End If
            If (M118 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(184).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(184).Value = CType(M118,String)
            End If
            If (M119 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(185).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(185).Value = CType(M119,String)
            End If
            If (M150 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(186).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(186).Value = CType(M150,String)
            End If
            If (M151 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(187).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(187).Value = CType(M151,String)
            End If
            If (M152 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(188).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(188).Value = CType(M152,String)
            End If
            If (M153 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(189).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(189).Value = CType(M153,String)
            End If
            If (M154 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(190).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(190).Value = CType(M154,String)
            End If
            If (M155 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(191).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(191).Value = CType(M155,String)
            End If
            If (M156 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(192).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(192).Value = CType(M156,String)
            End If
            If (M157 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(193).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(193).Value = CType(M157,String)
            End If
            If (M158 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(194).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(194).Value = CType(M158,String)
            End If
            If (M159 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(195).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(195).Value = CType(M159,String)
            End If
            If (S010.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(196).Value = CType(S010.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(196).Value = Global.System.DBNull.Value
            End If
            If (S020.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(197).Value = CType(S020.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(197).Value = Global.System.DBNull.Value
            End If
            If (S021.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(198).Value = CType(S021.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(198).Value = Global.System.DBNull.Value
            End If
            If (S022.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(199).Value = CType(S022.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(199).Value = Global.System.DBNull.Value
            End If
            If (S023.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(200).Value = CType(S023.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(200).Value = Global.System.DBNull.Value
            End If
            If (S024.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(201).Value = CType(S024.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(201).Value = Global.System.DBNull.Value
            End If
            If (S030.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(202).Value = CType(S030.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(202).Value = Global.System.DBNull.Value
            End If
            If (S031.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(203).Value = CType(S031.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(203).Value = Global.System.DBNull.Value
            End If
            If (S032.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(204).Value = CType(S032.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(204).Value = Global.System.DBNull.Value
            End If
            If (S033.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(205).Value = CType(S033.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(205).Value = Global.System.DBNull.Value
            End If
            If (S034.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(206).Value = CType(S034.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(206).Value = Global.System.DBNull.Value
            End If
            If (S035.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(207).Value = CType(S035.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(207).Value = Global.System.DBNull.Value
            End If
            If (S036.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(208).Value = CType(S036.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(208).Value = Global.System.DBNull.Value
            End If
            If (S037.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(209).Value = CType(S037.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(209).Value = Global.System.DBNull.Value
            End If
            If (S038.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(210).Value = CType(S038.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(210).Value = Global.System.DBNull.Value
            End If
            If (S039.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(211).Value = CType(S039.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(211).Value = Global.System.DBNull.Value
            End If
            If (M900 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(212).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(212).Value = CType(M900,String)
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
