Option Strict Off
Option Explicit On

Namespace DataSet_G2TableAdapters
    
    Partial Public Class t_0040TableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overloads Overridable Function Update( _
                    ByVal tin000 As Global.System.Nullable(Of Byte),  _
                    ByVal int000 As Global.System.Nullable(Of Integer),  _
                    ByVal tin001 As Global.System.Nullable(Of Byte),  _
                    ByVal int001 As Global.System.Nullable(Of Integer),  _
                    ByVal int002 As Global.System.Nullable(Of Integer),  _
                    ByVal tin010 As Global.System.Nullable(Of Byte),  _
                    ByVal tin011 As Global.System.Nullable(Of Byte),  _
                    ByVal tin012 As Global.System.Nullable(Of Byte),  _
                    ByVal tin013 As Global.System.Nullable(Of Byte),  _
                    ByVal tin014 As Global.System.Nullable(Of Byte),  _
                    ByVal mon010 As Global.System.Nullable(Of Decimal),  _
                    ByVal mon011 As Global.System.Nullable(Of Decimal),  _
                    ByVal mon012 As Global.System.Nullable(Of Decimal),  _
                    ByVal mon013 As Global.System.Nullable(Of Decimal),  _
                    ByVal mon014 As Global.System.Nullable(Of Decimal),  _
                    ByVal mon015 As Global.System.Nullable(Of Decimal),  _
                    ByVal mon016 As Global.System.Nullable(Of Decimal),  _
                    ByVal mon017 As Global.System.Nullable(Of Decimal),  _
                    ByVal mon018 As Global.System.Nullable(Of Decimal),  _
                    ByVal mon019 As Global.System.Nullable(Of Decimal),  _
                    ByVal dat010 As Global.System.Nullable(Of Date),  _
                    ByVal dat011 As Global.System.Nullable(Of Date),  _
                    ByVal dat012 As Global.System.Nullable(Of Date),  _
                    ByVal dat013 As Global.System.Nullable(Of Date),  _
                    ByVal dat014 As Global.System.Nullable(Of Date),  _
                    ByVal sin010 As Global.System.Nullable(Of Short),  _
                    ByVal sin011 As Global.System.Nullable(Of Short),  _
                    ByVal sin012 As Global.System.Nullable(Of Short),  _
                    ByVal sin013 As Global.System.Nullable(Of Short),  _
                    ByVal sin014 As Global.System.Nullable(Of Short),  _
                    ByVal int010 As Global.System.Nullable(Of Integer),  _
                    ByVal int011 As Global.System.Nullable(Of Integer),  _
                    ByVal int012 As Global.System.Nullable(Of Integer),  _
                    ByVal int013 As Global.System.Nullable(Of Integer),  _
                    ByVal int014 As Global.System.Nullable(Of Integer),  _
                    ByVal vch010 As String,  _
                    ByVal vch011 As String,  _
                    ByVal vch012 As String,  _
                    ByVal vch013 As String,  _
                    ByVal vch014 As String,  _
                    ByVal vch015 As String,  _
                    ByVal vch016 As String,  _
                    ByVal vch017 As String,  _
                    ByVal vch018 As String,  _
                    ByVal vch019 As String,  _
                    ByVal vch020 As String,  _
                    ByVal vch021 As String,  _
                    ByVal vch022 As String,  _
                    ByVal vch023 As String,  _
                    ByVal vch024 As String,  _
                    ByVal tex010 As String,  _
                    ByVal tex011 As String,  _
                    ByVal tex012 As String,  _
                    ByVal tex013 As String,  _
                    ByVal tex014 As String,  _
                    ByVal rea010 As Global.System.Nullable(Of Single),  _
                    ByVal rea011 As Global.System.Nullable(Of Single),  _
                    ByVal rea012 As Global.System.Nullable(Of Single),  _
                    ByVal rea013 As Global.System.Nullable(Of Single),  _
                    ByVal rea014 As Global.System.Nullable(Of Single),  _
                    ByVal Original_tin000 As Global.System.Nullable(Of Byte),  _
                    ByVal Original_int000 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_tin001 As Global.System.Nullable(Of Byte),  _
                    ByVal Original_int001 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_int002 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_tin010 As Global.System.Nullable(Of Byte),  _
                    ByVal Original_tin011 As Global.System.Nullable(Of Byte),  _
                    ByVal Original_tin012 As Global.System.Nullable(Of Byte),  _
                    ByVal Original_tin013 As Global.System.Nullable(Of Byte),  _
                    ByVal Original_tin014 As Global.System.Nullable(Of Byte),  _
                    ByVal Original_mon010 As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_mon011 As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_mon012 As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_mon013 As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_mon014 As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_mon015 As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_mon016 As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_mon017 As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_mon018 As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_mon019 As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_dat010 As Global.System.Nullable(Of Date),  _
                    ByVal Original_dat011 As Global.System.Nullable(Of Date),  _
                    ByVal Original_dat012 As Global.System.Nullable(Of Date),  _
                    ByVal Original_dat013 As Global.System.Nullable(Of Date),  _
                    ByVal Original_dat014 As Global.System.Nullable(Of Date),  _
                    ByVal Original_sin010 As Global.System.Nullable(Of Short),  _
                    ByVal Original_sin011 As Global.System.Nullable(Of Short),  _
                    ByVal Original_sin012 As Global.System.Nullable(Of Short),  _
                    ByVal Original_sin013 As Global.System.Nullable(Of Short),  _
                    ByVal Original_sin014 As Global.System.Nullable(Of Short),  _
                    ByVal Original_int010 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_int011 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_int012 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_int013 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_int014 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_vch010 As String,  _
                    ByVal Original_vch011 As String,  _
                    ByVal Original_vch012 As String,  _
                    ByVal Original_vch013 As String,  _
                    ByVal Original_vch014 As String,  _
                    ByVal Original_vch015 As String,  _
                    ByVal Original_vch016 As String,  _
                    ByVal Original_vch017 As String,  _
                    ByVal Original_vch018 As String,  _
                    ByVal Original_vch019 As String,  _
                    ByVal Original_vch020 As String,  _
                    ByVal Original_vch021 As String,  _
                    ByVal Original_vch022 As String,  _
                    ByVal Original_vch023 As String,  _
                    ByVal Original_vch024 As String,  _
                    ByVal Original_rea010 As Global.System.Nullable(Of Single),  _
                    ByVal Original_rea011 As Global.System.Nullable(Of Single),  _
                    ByVal Original_rea012 As Global.System.Nullable(Of Single),  _
                    ByVal Original_rea013 As Global.System.Nullable(Of Single),  _
                    ByVal Original_rea014 As Global.System.Nullable(Of Single)) As Integer
            If (tin000.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(0).Value = CType(tin000.Value,Byte)
            Else
                Me.Adapter.UpdateCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (int000.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(1).Value = CType(int000.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (tin001.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(2).Value = CType(tin001.Value,Byte)
            Else
                Me.Adapter.UpdateCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (int001.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(3).Value = CType(int001.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            If (int002.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(4).Value = CType(int002.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (tin010.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(5).Value = CType(tin010.Value,Byte)
            Else
                Me.Adapter.UpdateCommand.Parameters(5).Value = Global.System.DBNull.Value
            End If
            If (tin011.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(6).Value = CType(tin011.Value,Byte)
            Else
                Me.Adapter.UpdateCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (tin012.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(7).Value = CType(tin012.Value,Byte)
            Else
                Me.Adapter.UpdateCommand.Parameters(7).Value = Global.System.DBNull.Value
            End If
            If (tin013.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(8).Value = CType(tin013.Value,Byte)
            Else
                Me.Adapter.UpdateCommand.Parameters(8).Value = Global.System.DBNull.Value
            End If
            If (tin014.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(9).Value = CType(tin014.Value,Byte)
            Else
                Me.Adapter.UpdateCommand.Parameters(9).Value = Global.System.DBNull.Value
            End If
            If (mon010.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(10).Value = CType(mon010.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(10).Value = Global.System.DBNull.Value
            End If
            If (mon011.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(11).Value = CType(mon011.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(11).Value = Global.System.DBNull.Value
            End If
            If (mon012.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(12).Value = CType(mon012.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(12).Value = Global.System.DBNull.Value
            End If
            If (mon013.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(13).Value = CType(mon013.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(13).Value = Global.System.DBNull.Value
            End If
            If (mon014.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(14).Value = CType(mon014.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(14).Value = Global.System.DBNull.Value
            End If
            If (mon015.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(15).Value = CType(mon015.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(15).Value = Global.System.DBNull.Value
            End If
            If (mon016.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(16).Value = CType(mon016.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(16).Value = Global.System.DBNull.Value
            End If
            If (mon017.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(17).Value = CType(mon017.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(17).Value = Global.System.DBNull.Value
            End If
            If (mon018.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(18).Value = CType(mon018.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(18).Value = Global.System.DBNull.Value
            End If
            If (mon019.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(19).Value = CType(mon019.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(19).Value = Global.System.DBNull.Value
            End If
            If (dat010.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(20).Value = CType(dat010.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(20).Value = Global.System.DBNull.Value
            End If
            If (dat011.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(21).Value = CType(dat011.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(21).Value = Global.System.DBNull.Value
            End If
            If (dat012.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(22).Value = CType(dat012.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(22).Value = Global.System.DBNull.Value
            End If
            If (dat013.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(23).Value = CType(dat013.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(23).Value = Global.System.DBNull.Value
            End If
            If (dat014.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(24).Value = CType(dat014.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(24).Value = Global.System.DBNull.Value
            End If
            If (sin010.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(25).Value = CType(sin010.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(25).Value = Global.System.DBNull.Value
            End If
            If (sin011.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(26).Value = CType(sin011.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(26).Value = Global.System.DBNull.Value
            End If
            If (sin012.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(27).Value = CType(sin012.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(27).Value = Global.System.DBNull.Value
            End If
            If (sin013.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(28).Value = CType(sin013.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(28).Value = Global.System.DBNull.Value
            End If
            If (sin014.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(29).Value = CType(sin014.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(29).Value = Global.System.DBNull.Value
            End If
            If (int010.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(30).Value = CType(int010.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(30).Value = Global.System.DBNull.Value
            End If
            If (int011.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(31).Value = CType(int011.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(31).Value = Global.System.DBNull.Value
            End If
            If (int012.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(32).Value = CType(int012.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(32).Value = Global.System.DBNull.Value
            End If
            If (int013.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(33).Value = CType(int013.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(33).Value = Global.System.DBNull.Value
            End If
            If (int014.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(34).Value = CType(int014.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(34).Value = Global.System.DBNull.Value
            End If
            If (vch010 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(35).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(35).Value = CType(vch010,String)
            End If
            If (vch011 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(36).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(36).Value = CType(vch011,String)
            End If
            If (vch012 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(37).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(37).Value = CType(vch012,String)
            End If
            If (vch013 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(38).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(38).Value = CType(vch013,String)
            End If
            If (vch014 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(39).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(39).Value = CType(vch014,String)
            End If
            If (vch015 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(40).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(40).Value = CType(vch015,String)
            End If
            If (vch016 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(41).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(41).Value = CType(vch016,String)
            End If
            If (vch017 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(42).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(42).Value = CType(vch017,String)
            End If
            If (vch018 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(43).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(43).Value = CType(vch018,String)
            End If
            If (vch019 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(44).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(44).Value = CType(vch019,String)
            End If
            If (vch020 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(45).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(45).Value = CType(vch020,String)
            End If
            If (vch021 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(46).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(46).Value = CType(vch021,String)
            End If
            If (vch022 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(47).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(47).Value = CType(vch022,String)
            End If
            If (vch023 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(48).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(48).Value = CType(vch023,String)
            End If
            If (vch024 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(49).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(49).Value = CType(vch024,String)
            End If
            If (tex010 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(50).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(50).Value = CType(tex010,String)
            End If
            If (tex011 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(51).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(51).Value = CType(tex011,String)
            End If
            If (tex012 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(52).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(52).Value = CType(tex012,String)
            End If
            If (tex013 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(53).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(53).Value = CType(tex013,String)
            End If
            If (tex014 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(54).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(54).Value = CType(tex014,String)
            End If
            If (rea010.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(55).Value = CType(rea010.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(55).Value = Global.System.DBNull.Value
            End If
            If (rea011.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(56).Value = CType(rea011.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(56).Value = Global.System.DBNull.Value
            End If
            If (rea012.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(57).Value = CType(rea012.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(57).Value = Global.System.DBNull.Value
            End If
            If (rea013.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(58).Value = CType(rea013.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(58).Value = Global.System.DBNull.Value
            End If
            If (rea014.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(59).Value = CType(rea014.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(59).Value = Global.System.DBNull.Value
            End If
            If (Original_tin000.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(60).Value = CType(Original_tin000.Value,Byte)
            Else
                Me.Adapter.UpdateCommand.Parameters(60).Value = Global.System.DBNull.Value
            End If
            If (Original_int000.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(61).Value = CType(Original_int000.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(61).Value = Global.System.DBNull.Value
            End If
            If (Original_tin001.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(62).Value = CType(Original_tin001.Value,Byte)
            Else
                Me.Adapter.UpdateCommand.Parameters(62).Value = Global.System.DBNull.Value
            End If
            If (Original_int001.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(63).Value = CType(Original_int001.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(63).Value = Global.System.DBNull.Value
            End If
            If (Original_int002.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(64).Value = CType(Original_int002.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(64).Value = Global.System.DBNull.Value
            End If
            If (Original_tin010.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(65).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(66).Value = CType(Original_tin010.Value,Byte)
            Else
                Me.Adapter.UpdateCommand.Parameters(65).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(66).Value = Global.System.DBNull.Value
            End If
            If (Original_tin011.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(67).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(68).Value = CType(Original_tin011.Value,Byte)
            Else
                Me.Adapter.UpdateCommand.Parameters(67).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(68).Value = Global.System.DBNull.Value
            End If
            If (Original_tin012.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(69).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(70).Value = CType(Original_tin012.Value,Byte)
            Else
                Me.Adapter.UpdateCommand.Parameters(69).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(70).Value = Global.System.DBNull.Value
            End If
            If (Original_tin013.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(71).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(72).Value = CType(Original_tin013.Value,Byte)
            Else
                Me.Adapter.UpdateCommand.Parameters(71).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(72).Value = Global.System.DBNull.Value
            End If
            If (Original_tin014.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(73).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(74).Value = CType(Original_tin014.Value,Byte)
            Else
                Me.Adapter.UpdateCommand.Parameters(73).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(74).Value = Global.System.DBNull.Value
            End If
            If (Original_mon010.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(75).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(76).Value = CType(Original_mon010.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(75).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(76).Value = Global.System.DBNull.Value
            End If
            If (Original_mon011.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(77).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(78).Value = CType(Original_mon011.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(77).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(78).Value = Global.System.DBNull.Value
            End If
            If (Original_mon012.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(79).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(80).Value = CType(Original_mon012.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(79).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(80).Value = Global.System.DBNull.Value
            End If
            If (Original_mon013.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(81).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(82).Value = CType(Original_mon013.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(81).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(82).Value = Global.System.DBNull.Value
            End If
            If (Original_mon014.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(83).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(84).Value = CType(Original_mon014.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(83).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(84).Value = Global.System.DBNull.Value
            End If
            If (Original_mon015.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(85).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(86).Value = CType(Original_mon015.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(85).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(86).Value = Global.System.DBNull.Value
            End If
            If (Original_mon016.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(87).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(88).Value = CType(Original_mon016.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(87).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(88).Value = Global.System.DBNull.Value
            End If
            If (Original_mon017.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(89).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(90).Value = CType(Original_mon017.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(89).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(90).Value = Global.System.DBNull.Value
            End If
            If (Original_mon018.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(91).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(92).Value = CType(Original_mon018.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(91).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(92).Value = Global.System.DBNull.Value
            End If
            If (Original_mon019.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(93).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(94).Value = CType(Original_mon019.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(93).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(94).Value = Global.System.DBNull.Value
            End If
            If (Original_dat010.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(95).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(96).Value = CType(Original_dat010.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(95).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(96).Value = Global.System.DBNull.Value
            End If
            If (Original_dat011.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(97).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(98).Value = CType(Original_dat011.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(97).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(98).Value = Global.System.DBNull.Value
            End If
            If (Original_dat012.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(99).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(100).Value = CType(Original_dat012.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(99).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(100).Value = Global.System.DBNull.Value
            End If
            If (Original_dat013.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(101).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(102).Value = CType(Original_dat013.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(101).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(102).Value = Global.System.DBNull.Value
            End If
            If (Original_dat014.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(103).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(104).Value = CType(Original_dat014.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(103).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(104).Value = Global.System.DBNull.Value
            End If
            If (Original_sin010.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(105).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(106).Value = CType(Original_sin010.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(105).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(106).Value = Global.System.DBNull.Value
            End If
            If (Original_sin011.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(107).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(108).Value = CType(Original_sin011.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(107).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(108).Value = Global.System.DBNull.Value
            End If
            If (Original_sin012.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(109).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(110).Value = CType(Original_sin012.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(109).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(110).Value = Global.System.DBNull.Value
            End If
            If (Original_sin013.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(111).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(112).Value = CType(Original_sin013.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(111).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(112).Value = Global.System.DBNull.Value
            End If
            If (Original_sin014.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(113).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(114).Value = CType(Original_sin014.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(113).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(114).Value = Global.System.DBNull.Value
            End If
            If (Original_int010.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(115).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(116).Value = CType(Original_int010.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(115).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(116).Value = Global.System.DBNull.Value
            End If
            If (Original_int011.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(117).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(118).Value = CType(Original_int011.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(117).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(118).Value = Global.System.DBNull.Value
            End If
            If (Original_int012.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(119).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(120).Value = CType(Original_int012.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(119).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(120).Value = Global.System.DBNull.Value
            End If
            If (Original_int013.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(121).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(122).Value = CType(Original_int013.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(121).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(122).Value = Global.System.DBNull.Value
            End If
            If (Original_int014.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(123).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(124).Value = CType(Original_int014.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(123).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(124).Value = Global.System.DBNull.Value
            End If
            If (Original_vch010 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(125).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(126).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(125).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(126).Value = CType(Original_vch010,String)
            End If
            If (Original_vch011 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(127).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(128).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(127).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(128).Value = CType(Original_vch011,String)
            End If
            If (Original_vch012 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(129).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(130).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(129).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(130).Value = CType(Original_vch012,String)
            End If
            If (Original_vch013 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(131).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(132).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(131).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(132).Value = CType(Original_vch013,String)
            End If
            If (Original_vch014 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(133).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(134).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(133).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(134).Value = CType(Original_vch014,String)
            End If
            If (Original_vch015 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(135).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(136).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(135).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(136).Value = CType(Original_vch015,String)
            End If
            If (Original_vch016 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(137).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(138).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(137).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(138).Value = CType(Original_vch016,String)
            End If
            If (Original_vch017 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(139).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(140).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(139).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(140).Value = CType(Original_vch017,String)
            End If
            If (Original_vch018 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(141).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(142).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(141).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(142).Value = CType(Original_vch018,String)
            End If
            If (Original_vch019 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(143).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(144).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(143).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(144).Value = CType(Original_vch019,String)
            End If
            If (Original_vch020 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(145).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(146).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(145).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(146).Value = CType(Original_vch020,String)
            End If
            If (Original_vch021 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(147).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(148).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(147).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(148).Value = CType(Original_vch021,String)
            End If
            If (Original_vch022 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(149).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(150).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(149).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(150).Value = CType(Original_vch022,String)
            End If
            If (Original_vch023 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(151).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(152).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(151).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(152).Value = CType(Original_vch023,String)
            End If
            If (Original_vch024 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(153).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(154).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(153).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(154).Value = CType(Original_vch024,String)
            End If
            If (Original_rea010.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(155).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(156).Value = CType(Original_rea010.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(155).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(156).Value = Global.System.DBNull.Value
            End If
            If (Original_rea011.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(157).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(158).Value = CType(Original_rea011.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(157).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(158).Value = Global.System.DBNull.Value
            End If
            If (Original_rea012.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(159).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(160).Value = CType(Original_rea012.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(159).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(160).Value = Global.System.DBNull.Value
            End If
            If (Original_rea013.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(161).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(162).Value = CType(Original_rea013.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(161).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(162).Value = Global.System.DBNull.Value
            End If
            If (Original_rea014.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(163).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(164).Value = CType(Original_rea014.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(163).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(164).Value = Global.System.DBNull.Value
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
