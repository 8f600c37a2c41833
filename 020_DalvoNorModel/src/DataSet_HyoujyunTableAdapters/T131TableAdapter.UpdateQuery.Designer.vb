Option Strict Off
Option Explicit On

Namespace DataSet_HyoujyunTableAdapters
    
    Partial Public Class T131TableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, false)>  _
        Public Overloads Overridable Function UpdateQuery(ByVal L000 As Global.System.Nullable(Of Integer), ByVal L001 As Global.System.Nullable(Of Integer), ByVal A010 As String, ByVal A011 As String, ByVal A012 As String, ByVal A013 As String, ByVal A014 As String, ByVal A015 As String, ByVal A016 As String, ByVal A017 As String, ByVal A018 As String, ByVal A019 As String, ByVal A020 As String, ByVal A021 As String, ByVal A022 As String, ByVal A023 As String, ByVal A024 As String, ByVal A025 As String, ByVal A026 As String, ByVal A027 As String, ByVal A028 As String, ByVal A029 As String, ByVal A030 As String, ByVal A031 As String, ByVal A032 As String, ByVal A033 As String, ByVal A034 As String, ByVal A035 As String, ByVal A036 As String, ByVal A037 As String, ByVal A038 As String, ByVal A039 As String, ByVal A040 As String, ByVal A041 As String, ByVal A042 As String, ByVal A043 As String, ByVal A044 As String, ByVal A045 As String, ByVal A046 As String, ByVal A047 As String, ByVal A048 As String, ByVal A049 As String, ByVal M010 As String, ByVal M011 As String, ByVal M012 As String, ByVal M013 As String, ByVal M014 As String, ByVal M015 As String, ByVal M020 As String, ByVal M021 As String, ByVal M022 As String, ByVal M023 As String, ByVal M024 As String, ByVal M025 As String, ByVal M030 As String, ByVal M031 As String, ByVal M032 As String, ByVal M033 As String, ByVal M034 As String, ByVal M035 As String, ByVal M100 As String, ByVal M101 As String, ByVal M102 As String, ByVal M103 As String, ByVal M104 As String, ByVal M105 As String, ByVal M106 As String, ByVal M107 As String, ByVal M108 As String, ByVal M109 As String, ByVal M110 As String, ByVal M111 As String, ByVal M112 As String, ByVal M113 As String, ByVal M114 As String, ByVal M115 As String, ByVal M116 As String, ByVal M117 As String, ByVal M118 As String, ByVal M119 As String, ByVal M150 As String, ByVal M151 As String, ByVal M152 As String, ByVal M153 As String, ByVal M154 As String, ByVal M155 As String, ByVal M156 As String, ByVal M157 As String, ByVal M158 As String, ByVal M159 As String, ByVal S010 As Global.System.Nullable(Of Decimal), ByVal S020 As Global.System.Nullable(Of Decimal), ByVal S021 As Global.System.Nullable(Of Decimal), ByVal S022 As Global.System.Nullable(Of Decimal), ByVal S023 As Global.System.Nullable(Of Decimal), ByVal S024 As Global.System.Nullable(Of Decimal), ByVal S030 As Global.System.Nullable(Of Decimal), ByVal S031 As Global.System.Nullable(Of Decimal), ByVal S032 As Global.System.Nullable(Of Decimal), ByVal S033 As Global.System.Nullable(Of Decimal), ByVal S034 As Global.System.Nullable(Of Decimal), ByVal S035 As Global.System.Nullable(Of Decimal), ByVal S036 As Global.System.Nullable(Of Decimal), ByVal S037 As Global.System.Nullable(Of Decimal), ByVal S038 As Global.System.Nullable(Of Decimal), ByVal S039 As Global.System.Nullable(Of Decimal), ByVal M900 As String, ByVal Original_L000 As Global.System.Nullable(Of Integer), ByVal Original_L001 As Global.System.Nullable(Of Integer)) As Integer
            Dim command As Global.System.Data.OleDb.OleDbCommand = Me.CommandCollection(1)
            If (L000.HasValue = true) Then
                command.Parameters(0).Value = CType(L000.Value,Integer)
            Else
                command.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (L001.HasValue = true) Then
                command.Parameters(1).Value = CType(L001.Value,Integer)
            Else
                command.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (A010 Is Nothing) Then
                command.Parameters(2).Value = Global.System.DBNull.Value
            Else
                command.Parameters(2).Value = CType(A010,String)
            End If
            If (A011 Is Nothing) Then
                command.Parameters(3).Value = Global.System.DBNull.Value
            Else
                command.Parameters(3).Value = CType(A011,String)
            End If
            If (A012 Is Nothing) Then
                command.Parameters(4).Value = Global.System.DBNull.Value
            Else
                command.Parameters(4).Value = CType(A012,String)
            End If
            If (A013 Is Nothing) Then
                command.Parameters(5).Value = Global.System.DBNull.Value
            Else
                command.Parameters(5).Value = CType(A013,String)
            End If
            If (A014 Is Nothing) Then
                command.Parameters(6).Value = Global.System.DBNull.Value
            Else
                command.Parameters(6).Value = CType(A014,String)
            End If
            If (A015 Is Nothing) Then
                command.Parameters(7).Value = Global.System.DBNull.Value
            Else
                command.Parameters(7).Value = CType(A015,String)
            End If
            If (A016 Is Nothing) Then
                command.Parameters(8).Value = Global.System.DBNull.Value
            Else
                command.Parameters(8).Value = CType(A016,String)
            End If
            If (A017 Is Nothing) Then
                command.Parameters(9).Value = Global.System.DBNull.Value
            Else
                command.Parameters(9).Value = CType(A017,String)
            End If
            If (A018 Is Nothing) Then
                command.Parameters(10).Value = Global.System.DBNull.Value
            Else
                command.Parameters(10).Value = CType(A018,String)
            End If
            If (A019 Is Nothing) Then
                command.Parameters(11).Value = Global.System.DBNull.Value
            Else
                command.Parameters(11).Value = CType(A019,String)
            End If
            If (A020 Is Nothing) Then
                command.Parameters(12).Value = Global.System.DBNull.Value
            Else
                command.Parameters(12).Value = CType(A020,String)
            End If
            If (A021 Is Nothing) Then
                command.Parameters(13).Value = Global.System.DBNull.Value
            Else
                command.Parameters(13).Value = CType(A021,String)
            End If
            If (A022 Is Nothing) Then
                command.Parameters(14).Value = Global.System.DBNull.Value
            Else
                command.Parameters(14).Value = CType(A022,String)
            End If
            If (A023 Is Nothing) Then
                command.Parameters(15).Value = Global.System.DBNull.Value
            Else
                command.Parameters(15).Value = CType(A023,String)
            End If
            If (A024 Is Nothing) Then
                command.Parameters(16).Value = Global.System.DBNull.Value
            Else
                command.Parameters(16).Value = CType(A024,String)
            End If
            If (A025 Is Nothing) Then
                command.Parameters(17).Value = Global.System.DBNull.Value
            Else
                command.Parameters(17).Value = CType(A025,String)
            End If
            If (A026 Is Nothing) Then
                command.Parameters(18).Value = Global.System.DBNull.Value
            Else
                command.Parameters(18).Value = CType(A026,String)
            End If
            If (A027 Is Nothing) Then
                command.Parameters(19).Value = Global.System.DBNull.Value
            Else
                command.Parameters(19).Value = CType(A027,String)
            End If
            If (A028 Is Nothing) Then
                command.Parameters(20).Value = Global.System.DBNull.Value
            Else
                command.Parameters(20).Value = CType(A028,String)
            End If
            If (A029 Is Nothing) Then
                command.Parameters(21).Value = Global.System.DBNull.Value
            Else
                command.Parameters(21).Value = CType(A029,String)
            End If
            If (A030 Is Nothing) Then
                command.Parameters(22).Value = Global.System.DBNull.Value
            Else
                command.Parameters(22).Value = CType(A030,String)
            End If
            If (A031 Is Nothing) Then
                command.Parameters(23).Value = Global.System.DBNull.Value
            Else
                command.Parameters(23).Value = CType(A031,String)
            End If
            If (A032 Is Nothing) Then
                command.Parameters(24).Value = Global.System.DBNull.Value
            Else
                command.Parameters(24).Value = CType(A032,String)
            End If
            If (A033 Is Nothing) Then
                command.Parameters(25).Value = Global.System.DBNull.Value
            Else
                command.Parameters(25).Value = CType(A033,String)
            End If
            If (A034 Is Nothing) Then
                command.Parameters(26).Value = Global.System.DBNull.Value
            Else
                command.Parameters(26).Value = CType(A034,String)
            End If
            If (A035 Is Nothing) Then
                command.Parameters(27).Value = Global.System.DBNull.Value
            Else
                command.Parameters(27).Value = CType(A035,String)
            End If
            If (A036 Is Nothing) Then
                command.Parameters(28).Value = Global.System.DBNull.Value
            Else
                command.Parameters(28).Value = CType(A036,String)
            End If
            If (A037 Is Nothing) Then
                command.Parameters(29).Value = Global.System.DBNull.Value
            Else
                command.Parameters(29).Value = CType(A037,String)
            End If
            If (A038 Is Nothing) Then
                command.Parameters(30).Value = Global.System.DBNull.Value
            Else
                command.Parameters(30).Value = CType(A038,String)
            End If
            If (A039 Is Nothing) Then
                command.Parameters(31).Value = Global.System.DBNull.Value
            Else
                command.Parameters(31).Value = CType(A039,String)
            End If
            If (A040 Is Nothing) Then
                command.Parameters(32).Value = Global.System.DBNull.Value
            Else
                command.Parameters(32).Value = CType(A040,String)
            End If
            If (A041 Is Nothing) Then
                command.Parameters(33).Value = Global.System.DBNull.Value
            Else
                command.Parameters(33).Value = CType(A041,String)
            End If
            If (A042 Is Nothing) Then
                command.Parameters(34).Value = Global.System.DBNull.Value
            Else
                command.Parameters(34).Value = CType(A042,String)
            End If
            If (A043 Is Nothing) Then
                command.Parameters(35).Value = Global.System.DBNull.Value
            Else
                command.Parameters(35).Value = CType(A043,String)
            End If
            If (A044 Is Nothing) Then
                command.Parameters(36).Value = Global.System.DBNull.Value
            Else
                command.Parameters(36).Value = CType(A044,String)
            End If
            If (A045 Is Nothing) Then
                command.Parameters(37).Value = Global.System.DBNull.Value
            Else
                command.Parameters(37).Value = CType(A045,String)
            End If
            If (A046 Is Nothing) Then
                command.Parameters(38).Value = Global.System.DBNull.Value
            Else
                command.Parameters(38).Value = CType(A046,String)
            End If
            If (A047 Is Nothing) Then
                command.Parameters(39).Value = Global.System.DBNull.Value
            Else
                command.Parameters(39).Value = CType(A047,String)
            End If
            If (A048 Is Nothing) Then
                command.Parameters(40).Value = Global.System.DBNull.Value
            Else
                command.Parameters(40).Value = CType(A048,String)
            End If
            If (A049 Is Nothing) Then
                command.Parameters(41).Value = Global.System.DBNull.Value
            Else
                command.Parameters(41).Value = CType(A049,String)
            End If
            If (M010 Is Nothing) Then
                command.Parameters(42).Value = Global.System.DBNull.Value
            Else
                command.Parameters(42).Value = CType(M010,String)
            End If
            If (M011 Is Nothing) Then
                command.Parameters(43).Value = Global.System.DBNull.Value
            Else
                command.Parameters(43).Value = CType(M011,String)
            End If
            If (M012 Is Nothing) Then
                command.Parameters(44).Value = Global.System.DBNull.Value
            Else
                command.Parameters(44).Value = CType(M012,String)
            End If
            If (M013 Is Nothing) Then
                command.Parameters(45).Value = Global.System.DBNull.Value
            Else
                command.Parameters(45).Value = CType(M013,String)
            End If
            If (M014 Is Nothing) Then
                command.Parameters(46).Value = Global.System.DBNull.Value
            Else
                command.Parameters(46).Value = CType(M014,String)
            End If
            If (M015 Is Nothing) Then
                command.Parameters(47).Value = Global.System.DBNull.Value
            Else
                command.Parameters(47).Value = CType(M015,String)
            End If
            If (M020 Is Nothing) Then
                command.Parameters(48).Value = Global.System.DBNull.Value
            Else
                command.Parameters(48).Value = CType(M020,String)
            End If
            If (M021 Is Nothing) Then
                command.Parameters(49).Value = Global.System.DBNull.Value
            Else
                command.Parameters(49).Value = CType(M021,String)
            End If
            If (M022 Is Nothing) Then
                command.Parameters(50).Value = Global.System.DBNull.Value
            Else
                command.Parameters(50).Value = CType(M022,String)
            End If
            If (M023 Is Nothing) Then
                command.Parameters(51).Value = Global.System.DBNull.Value
            Else
                command.Parameters(51).Value = CType(M023,String)
            End If
            If (M024 Is Nothing) Then
                command.Parameters(52).Value = Global.System.DBNull.Value
            Else
                command.Parameters(52).Value = CType(M024,String)
            End If
            If (M025 Is Nothing) Then
                command.Parameters(53).Value = Global.System.DBNull.Value
            Else
                command.Parameters(53).Value = CType(M025,String)
            End If
            If (M030 Is Nothing) Then
                command.Parameters(54).Value = Global.System.DBNull.Value
            Else
                command.Parameters(54).Value = CType(M030,String)
            End If
            If (M031 Is Nothing) Then
                command.Parameters(55).Value = Global.System.DBNull.Value
            Else
                command.Parameters(55).Value = CType(M031,String)
            End If
            If (M032 Is Nothing) Then
                command.Parameters(56).Value = Global.System.DBNull.Value
            Else
                command.Parameters(56).Value = CType(M032,String)
            End If
            If (M033 Is Nothing) Then
                command.Parameters(57).Value = Global.System.DBNull.Value
            Else
                command.Parameters(57).Value = CType(M033,String)
            End If
            If (M034 Is Nothing) Then
                command.Parameters(58).Value = Global.System.DBNull.Value
            Else
                command.Parameters(58).Value = CType(M034,String)
            End If
            If (M035 Is Nothing) Then
                command.Parameters(59).Value = Global.System.DBNull.Value
            Else
                command.Parameters(59).Value = CType(M035,String)
            End If
            If (M100 Is Nothing) Then
                command.Parameters(60).Value = Global.System.DBNull.Value
            Else
                command.Parameters(60).Value = CType(M100,String)
            End If
            If (M101 Is Nothing) Then
                command.Parameters(61).Value = Global.System.DBNull.Value
            Else
                command.Parameters(61).Value = CType(M101,String)
            End If
            If (M102 Is Nothing) Then
                command.Parameters(62).Value = Global.System.DBNull.Value
            Else
                command.Parameters(62).Value = CType(M102,String)
            End If
            If (M103 Is Nothing) Then
                command.Parameters(63).Value = Global.System.DBNull.Value
            Else
                command.Parameters(63).Value = CType(M103,String)
            End If
            If (M104 Is Nothing) Then
                command.Parameters(64).Value = Global.System.DBNull.Value
            Else
                command.Parameters(64).Value = CType(M104,String)
            End If
            If (M105 Is Nothing) Then
                command.Parameters(65).Value = Global.System.DBNull.Value
            Else
                command.Parameters(65).Value = CType(M105,String)
            End If
            If (M106 Is Nothing) Then
                command.Parameters(66).Value = Global.System.DBNull.Value
            Else
                command.Parameters(66).Value = CType(M106,String)
            End If
            If (M107 Is Nothing) Then
                command.Parameters(67).Value = Global.System.DBNull.Value
            Else
                command.Parameters(67).Value = CType(M107,String)
            End If
            If (M108 Is Nothing) Then
                command.Parameters(68).Value = Global.System.DBNull.Value
            Else
                command.Parameters(68).Value = CType(M108,String)
            End If
            If (M109 Is Nothing) Then
                command.Parameters(69).Value = Global.System.DBNull.Value
            Else
                command.Parameters(69).Value = CType(M109,String)
            End If
            If (M110 Is Nothing) Then
                command.Parameters(70).Value = Global.System.DBNull.Value
            Else
                command.Parameters(70).Value = CType(M110,String)
            End If
            If (M111 Is Nothing) Then
                command.Parameters(71).Value = Global.System.DBNull.Value
            Else
                command.Parameters(71).Value = CType(M111,String)
            End If
            If (M112 Is Nothing) Then
                command.Parameters(72).Value = Global.System.DBNull.Value
            Else
                command.Parameters(72).Value = CType(M112,String)
            End If
            If (M113 Is Nothing) Then
                command.Parameters(73).Value = Global.System.DBNull.Value
            Else
                command.Parameters(73).Value = CType(M113,String)
            End If
            If (M114 Is Nothing) Then
                command.Parameters(74).Value = Global.System.DBNull.Value
            Else
                command.Parameters(74).Value = CType(M114,String)
            End If
            If (M115 Is Nothing) Then
                command.Parameters(75).Value = Global.System.DBNull.Value
            Else
                command.Parameters(75).Value = CType(M115,String)
            End If
            If (M116 Is Nothing) Then
                command.Parameters(76).Value = Global.System.DBNull.Value
            Else
                command.Parameters(76).Value = CType(M116,String)
            End If
            If (M117 Is Nothing) Then
                command.Parameters(77).Value = Global.System.DBNull.Value
            Else
                command.Parameters(77).Value = CType(M117,String)
            End If
            If (M118 Is Nothing) Then
                command.Parameters(78).Value = Global.System.DBNull.Value
            Else
                command.Parameters(78).Value = CType(M118,String)
            End If
            If (M119 Is Nothing) Then
                command.Parameters(79).Value = Global.System.DBNull.Value
            Else
                command.Parameters(79).Value = CType(M119,String)
            End If
            If (M150 Is Nothing) Then
                command.Parameters(80).Value = Global.System.DBNull.Value
            Else
                command.Parameters(80).Value = CType(M150,String)
            End If
            If (M151 Is Nothing) Then
                command.Parameters(81).Value = Global.System.DBNull.Value
            Else
                command.Parameters(81).Value = CType(M151,String)
            End If
            If (M152 Is Nothing) Then
                command.Parameters(82).Value = Global.System.DBNull.Value
            Else
                command.Parameters(82).Value = CType(M152,String)
            End If
            If (M153 Is Nothing) Then
                command.Parameters(83).Value = Global.System.DBNull.Value
            Else
                command.Parameters(83).Value = CType(M153,String)
            End If
            If (M154 Is Nothing) Then
                command.Parameters(84).Value = Global.System.DBNull.Value
            Else
                command.Parameters(84).Value = CType(M154,String)
            End If
            If (M155 Is Nothing) Then
                command.Parameters(85).Value = Global.System.DBNull.Value
            Else
                command.Parameters(85).Value = CType(M155,String)
            End If
            If (M156 Is Nothing) Then
                command.Parameters(86).Value = Global.System.DBNull.Value
            Else
                command.Parameters(86).Value = CType(M156,String)
            End If
            If (M157 Is Nothing) Then
                command.Parameters(87).Value = Global.System.DBNull.Value
            Else
                command.Parameters(87).Value = CType(M157,String)
            End If
            If (M158 Is Nothing) Then
                command.Parameters(88).Value = Global.System.DBNull.Value
            Else
                command.Parameters(88).Value = CType(M158,String)
            End If
            If (M159 Is Nothing) Then
                command.Parameters(89).Value = Global.System.DBNull.Value
            Else
                command.Parameters(89).Value = CType(M159,String)
            End If
            If (S010.HasValue = true) Then
                command.Parameters(90).Value = CType(S010.Value,Decimal)
            Else
                command.Parameters(90).Value = Global.System.DBNull.Value
            End If
            If (S020.HasValue = true) Then
                command.Parameters(91).Value = CType(S020.Value,Decimal)
            Else
                command.Parameters(91).Value = Global.System.DBNull.Value
            End If
            If (S021.HasValue = true) Then
                command.Parameters(92).Value = CType(S021.Value,Decimal)
            Else
                command.Parameters(92).Value = Global.System.DBNull.Value
            End If
            If (S022.HasValue = true) Then
                command.Parameters(93).Value = CType(S022.Value,Decimal)
            Else
                command.Parameters(93).Value = Global.System.DBNull.Value
            End If
            If (S023.HasValue = true) Then
                command.Parameters(94).Value = CType(S023.Value,Decimal)
            Else
                command.Parameters(94).Value = Global.System.DBNull.Value
            End If
            If (S024.HasValue = true) Then
                command.Parameters(95).Value = CType(S024.Value,Decimal)
            Else
                command.Parameters(95).Value = Global.System.DBNull.Value
            End If
            If (S030.HasValue = true) Then
                command.Parameters(96).Value = CType(S030.Value,Decimal)
            Else
                command.Parameters(96).Value = Global.System.DBNull.Value
            End If
            If (S031.HasValue = true) Then
                command.Parameters(97).Value = CType(S031.Value,Decimal)
            Else
                command.Parameters(97).Value = Global.System.DBNull.Value
            End If
            If (S032.HasValue = true) Then
                command.Parameters(98).Value = CType(S032.Value,Decimal)
            Else
                command.Parameters(98).Value = Global.System.DBNull.Value
            End If
            If (S033.HasValue = true) Then
                command.Parameters(99).Value = CType(S033.Value,Decimal)
            Else
                command.Parameters(99).Value = Global.System.DBNull.Value
            End If
            If (S034.HasValue = true) Then
                command.Parameters(100).Value = CType(S034.Value,Decimal)
            Else
                command.Parameters(100).Value = Global.System.DBNull.Value
            End If
            If (S035.HasValue = true) Then
                command.Parameters(101).Value = CType(S035.Value,Decimal)
            Else
                command.Parameters(101).Value = Global.System.DBNull.Value
            End If
            If (S036.HasValue = true) Then
                command.Parameters(102).Value = CType(S036.Value,Decimal)
            Else
                command.Parameters(102).Value = Global.System.DBNull.Value
            End If
            If (S037.HasValue = true) Then
                command.Parameters(103).Value = CType(S037.Value,Decimal)
            Else
                command.Parameters(103).Value = Global.System.DBNull.Value
            End If
            If (S038.HasValue = true) Then
                command.Parameters(104).Value = CType(S038.Value,Decimal)
            Else
                command.Parameters(104).Value = Global.System.DBNull.Value
            End If
            If (S039.HasValue = true) Then
                command.Parameters(105).Value = CType(S039.Value,Decimal)
            Else
                command.Parameters(105).Value = Global.System.DBNull.Value
            End If
            If (M900 Is Nothing) Then
                command.Parameters(106).Value = Global.System.DBNull.Value
            Else
                command.Parameters(106).Value = CType(M900,String)
            End If
            If (Original_L000.HasValue = true) Then
                command.Parameters(107).Value = CType(Original_L000.Value,Integer)
            Else
                command.Parameters(107).Value = Global.System.DBNull.Value
            End If
            If (Original_L001.HasValue = true) Then
                command.Parameters(108).Value = CType(Original_L001.Value,Integer)
            Else
                command.Parameters(108).Value = Global.System.DBNull.Value
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
    End Class
    
End Namespace
