Option Strict Off
Option Explicit On

Namespace DataSet_GITableAdapters

    Partial Public Class T040TableAdapter
        Inherits Global.System.ComponentModel.Component

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, True)> _
        Public Overloads Overridable Function Insert(ByVal B000 As Global.System.Nullable(Of Byte), _
                           ByVal L000 As Global.System.Nullable(Of Integer), _
                           ByVal L001 As Global.System.Nullable(Of Integer), _
                           ByVal L002 As Global.System.Nullable(Of Integer), _
                           ByVal L005 As Global.System.Nullable(Of Integer), _
                           ByVal D000 As Global.System.Nullable(Of Date), _
                           ByVal I000 As Global.System.Nullable(Of Short), _
                           ByVal I001 As Global.System.Nullable(Of Short), _
                           ByVal I002 As Global.System.Nullable(Of Short), _
                           ByVal A000 As String, _
                           ByVal A001 As String, _
                           ByVal A003 As String, _
                           ByVal A004 As String, _
                           ByVal A006 As String, _
                           ByVal A007 As String, _
                           ByVal A008 As String, _
                           ByVal A010 As String, _
                           ByVal A011 As String, _
                           ByVal A012 As String, _
                           ByVal A013 As String, _
                           ByVal A014 As String, _
                           ByVal A015 As String, _
                           ByVal A016 As String, _
                           ByVal A017 As String, _
                           ByVal D010 As Global.System.Nullable(Of Date), _
                           ByVal D011 As Global.System.Nullable(Of Date), _
                           ByVal D012 As Global.System.Nullable(Of Date), _
                           ByVal D013 As Global.System.Nullable(Of Date), _
                           ByVal C010 As Global.System.Nullable(Of Decimal), _
                           ByVal C011 As Global.System.Nullable(Of Decimal), _
                           ByVal C012 As Global.System.Nullable(Of Decimal), _
                           ByVal C013 As Global.System.Nullable(Of Decimal), _
                           ByVal C014 As Global.System.Nullable(Of Decimal), _
                           ByVal C015 As Global.System.Nullable(Of Decimal), _
                           ByVal O010 As Global.System.Nullable(Of Double), _
                           ByVal C020 As Global.System.Nullable(Of Decimal), _
                           ByVal C030 As Global.System.Nullable(Of Decimal), _
                           ByVal C031 As Global.System.Nullable(Of Decimal), _
                           ByVal C032 As Global.System.Nullable(Of Decimal), _
                           ByVal C033 As Global.System.Nullable(Of Decimal), _
                           ByVal C034 As Global.System.Nullable(Of Decimal), _
                           ByVal C035 As Global.System.Nullable(Of Decimal), _
                           ByVal O030 As Global.System.Nullable(Of Double), _
                           ByVal O031 As Global.System.Nullable(Of Double), _
                           ByVal O035 As Global.System.Nullable(Of Double), _
                           ByVal I010 As Global.System.Nullable(Of Short), _
                           ByVal I011 As Global.System.Nullable(Of Short), _
                           ByVal I012 As Global.System.Nullable(Of Short), _
                           ByVal I013 As Global.System.Nullable(Of Short), _
                           ByVal I014 As Global.System.Nullable(Of Short), _
                           ByVal I015 As Global.System.Nullable(Of Short), _
                           ByVal M010 As String, _
                           ByVal M011 As String, _
                           ByVal M012 As String, _
                           ByVal M013 As String, _
                           ByVal M014 As String, _
                           ByVal M015 As String, _
                           ByVal I020 As Global.System.Nullable(Of Short), _
                           ByVal I021 As Global.System.Nullable(Of Short), _
                           ByVal I022 As Global.System.Nullable(Of Short), _
                           ByVal I023 As Global.System.Nullable(Of Short), _
                           ByVal I024 As Global.System.Nullable(Of Short), _
                           ByVal I025 As Global.System.Nullable(Of Short), _
                           ByVal I026 As Global.System.Nullable(Of Short), _
                           ByVal I027 As Global.System.Nullable(Of Short), _
                           ByVal I028 As Global.System.Nullable(Of Short), _
                           ByVal A020 As String, _
                           ByVal C040 As Global.System.Nullable(Of Decimal), _
                           ByVal O040 As Global.System.Nullable(Of Double), _
                           ByVal M100 As String, _
                           ByVal M150 As String, _
                           ByVal A030 As String, _
                           ByVal I030 As Global.System.Nullable(Of Short), _
                           ByVal I031 As Global.System.Nullable(Of Short), _
                           ByVal I032 As Global.System.Nullable(Of Integer), _
                           ByVal M030 As String, _
                           ByVal M031 As String, _
                           ByVal M032 As String, _
                           ByVal M033 As String, _
                           ByVal M034 As String, _
                           ByVal I033 As Global.System.Nullable(Of Short), _
                           ByVal I034 As Global.System.Nullable(Of Short), _
                           ByVal I035 As Global.System.Nullable(Of Short), _
                           ByVal A040 As String, _
                           ByVal I040 As Global.System.Nullable(Of Short), _
                           ByVal I041 As Global.System.Nullable(Of Short), _
                           ByVal I042 As Global.System.Nullable(Of Short), _
                           ByVal I043 As Global.System.Nullable(Of Short), _
                           ByVal I044 As Global.System.Nullable(Of Short), _
                           ByVal I045 As Global.System.Nullable(Of Short), _
                           ByVal A050 As String, _
                           ByVal A051 As String, _
                           ByVal A052 As String, _
                           ByVal A053 As String, _
                           ByVal C050 As Global.System.Nullable(Of Decimal), _
                           ByVal C051 As Global.System.Nullable(Of Decimal), _
                           ByVal C052 As Global.System.Nullable(Of Decimal), _
                           ByVal C053 As Global.System.Nullable(Of Decimal), _
                           ByVal M900 As String, _
                           ByVal I050 As Global.System.Nullable(Of Short), _
                           ByVal I051 As Global.System.Nullable(Of Short), _
                           ByVal I052 As Global.System.Nullable(Of Short), _
                           ByVal I053 As Global.System.Nullable(Of Short), _
                           ByVal I054 As Global.System.Nullable(Of Short), _
                           ByVal I055 As Global.System.Nullable(Of Short), _
                           ByVal S010 As Global.System.Nullable(Of Single), _
                           ByVal S030 As Global.System.Nullable(Of Single), _
                           ByVal S031 As Global.System.Nullable(Of Single), _
                           ByVal S032 As Global.System.Nullable(Of Single), _
                           ByVal S033 As Global.System.Nullable(Of Single), _
                           ByVal S034 As Global.System.Nullable(Of Single), _
                           ByVal S035 As Global.System.Nullable(Of Single), _
                           ByVal S036 As Global.System.Nullable(Of Single), _
                           ByVal S037 As Global.System.Nullable(Of Single), _
                           ByVal S038 As Global.System.Nullable(Of Single), _
                           ByVal S039 As Global.System.Nullable(Of Single), _
                           ByVal A018 As String, _
                           ByVal A019 As String) As Integer
            If (B000.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(0).Value = CType(B000.Value, Byte)
            Else
                Me.Adapter.InsertCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (L000.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(1).Value = CType(L000.Value, Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (L001.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(L001.Value, Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (L002.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(L002.Value, Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            If (L005.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(L005.Value, Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (D000.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(D000.Value, Date)
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
            End If
            If (I000.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(I000.Value, Short)
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (I001.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(I001.Value, Short)
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
            End If
            If (I002.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(I002.Value, Short)
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
            End If
            If (A000 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(9).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = CType(A000, String)
            End If
            If (A001 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(10).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(A001, String)
            End If
            If (A003 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(11).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(11).Value = CType(A003, String)
            End If
            If (A004 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(12).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(12).Value = CType(A004, String)
            End If
            If (A006 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(13).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(13).Value = CType(A006, String)
            End If
            If (A007 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(14).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(14).Value = CType(A007, String)
            End If
            If (A008 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(15).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(15).Value = CType(A008, String)
            End If
            If (A010 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(16).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(16).Value = CType(A010, String)
            End If
            If (A011 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(17).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(17).Value = CType(A011, String)
            End If
            If (A012 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(18).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(18).Value = CType(A012, String)
            End If
            If (A013 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(19).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(19).Value = CType(A013, String)
            End If
            If (A014 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(20).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(20).Value = CType(A014, String)
            End If
            If (A015 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(21).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(21).Value = CType(A015, String)
            End If
            If (A016 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(22).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(22).Value = CType(A016, String)
            End If
            If (A017 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(23).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(23).Value = CType(A017, String)
            End If
            If (D010.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(24).Value = CType(D010.Value, Date)
            Else
                Me.Adapter.InsertCommand.Parameters(24).Value = Global.System.DBNull.Value
            End If
            If (D011.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(25).Value = CType(D011.Value, Date)
            Else
                Me.Adapter.InsertCommand.Parameters(25).Value = Global.System.DBNull.Value
            End If
            If (D012.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(26).Value = CType(D012.Value, Date)
            Else
                Me.Adapter.InsertCommand.Parameters(26).Value = Global.System.DBNull.Value
            End If
            If (D013.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(27).Value = CType(D013.Value, Date)
            Else
                Me.Adapter.InsertCommand.Parameters(27).Value = Global.System.DBNull.Value
            End If
            If (C010.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(28).Value = CType(C010.Value, Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(28).Value = Global.System.DBNull.Value
            End If
            If (C011.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(29).Value = CType(C011.Value, Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(29).Value = Global.System.DBNull.Value
            End If
            If (C012.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(30).Value = CType(C012.Value, Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(30).Value = Global.System.DBNull.Value
            End If
            If (C013.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(31).Value = CType(C013.Value, Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(31).Value = Global.System.DBNull.Value
            End If
            If (C014.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(32).Value = CType(C014.Value, Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(32).Value = Global.System.DBNull.Value
            End If
            If (C015.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(33).Value = CType(C015.Value, Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(33).Value = Global.System.DBNull.Value
            End If
            If (O010.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(34).Value = CType(O010.Value, Double)
            Else
                Me.Adapter.InsertCommand.Parameters(34).Value = Global.System.DBNull.Value
            End If
            If (C020.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(35).Value = CType(C020.Value, Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(35).Value = Global.System.DBNull.Value
            End If
            If (C030.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(36).Value = CType(C030.Value, Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(36).Value = Global.System.DBNull.Value
            End If
            If (C031.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(37).Value = CType(C031.Value, Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(37).Value = Global.System.DBNull.Value
            End If
            If (C032.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(38).Value = CType(C032.Value, Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(38).Value = Global.System.DBNull.Value
            End If
            If (C033.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(39).Value = CType(C033.Value, Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(39).Value = Global.System.DBNull.Value
            End If
            If (C034.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(40).Value = CType(C034.Value, Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(40).Value = Global.System.DBNull.Value
            End If
            If (C035.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(41).Value = CType(C035.Value, Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(41).Value = Global.System.DBNull.Value
            End If
            If (O030.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(42).Value = CType(O030.Value, Double)
            Else
                Me.Adapter.InsertCommand.Parameters(42).Value = Global.System.DBNull.Value
            End If
            If (O031.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(43).Value = CType(O031.Value, Double)
            Else
                Me.Adapter.InsertCommand.Parameters(43).Value = Global.System.DBNull.Value
            End If
            If (O035.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(44).Value = CType(O035.Value, Double)
            Else
                Me.Adapter.InsertCommand.Parameters(44).Value = Global.System.DBNull.Value
            End If
            If (I010.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(45).Value = CType(I010.Value, Short)
            Else
                Me.Adapter.InsertCommand.Parameters(45).Value = Global.System.DBNull.Value
            End If
            If (I011.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(46).Value = CType(I011.Value, Short)
            Else
                Me.Adapter.InsertCommand.Parameters(46).Value = Global.System.DBNull.Value
            End If
            If (I012.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(47).Value = CType(I012.Value, Short)
            Else
                Me.Adapter.InsertCommand.Parameters(47).Value = Global.System.DBNull.Value
            End If
            If (I013.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(48).Value = CType(I013.Value, Short)
            Else
                Me.Adapter.InsertCommand.Parameters(48).Value = Global.System.DBNull.Value
            End If
            If (I014.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(49).Value = CType(I014.Value, Short)
            Else
                Me.Adapter.InsertCommand.Parameters(49).Value = Global.System.DBNull.Value
            End If
            If (I015.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(50).Value = CType(I015.Value, Short)
            Else
                Me.Adapter.InsertCommand.Parameters(50).Value = Global.System.DBNull.Value
            End If
            If (M010 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(51).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(51).Value = CType(M010, String)
            End If
            If (M011 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(52).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(52).Value = CType(M011, String)
            End If
            If (M012 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(53).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(53).Value = CType(M012, String)
            End If
            If (M013 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(54).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(54).Value = CType(M013, String)
            End If
            If (M014 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(55).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(55).Value = CType(M014, String)
            End If
            If (M015 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(56).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(56).Value = CType(M015, String)
            End If
            If (I020.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(57).Value = CType(I020.Value, Short)
            Else
                Me.Adapter.InsertCommand.Parameters(57).Value = Global.System.DBNull.Value
            End If
            If (I021.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(58).Value = CType(I021.Value, Short)
            Else
                Me.Adapter.InsertCommand.Parameters(58).Value = Global.System.DBNull.Value
            End If
            If (I022.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(59).Value = CType(I022.Value, Short)
            Else
                Me.Adapter.InsertCommand.Parameters(59).Value = Global.System.DBNull.Value
            End If
            If (I023.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(60).Value = CType(I023.Value, Short)
            Else
                Me.Adapter.InsertCommand.Parameters(60).Value = Global.System.DBNull.Value
            End If
            If (I024.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(61).Value = CType(I024.Value, Short)
            Else
                Me.Adapter.InsertCommand.Parameters(61).Value = Global.System.DBNull.Value
            End If
            If (I025.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(62).Value = CType(I025.Value, Short)
            Else
                Me.Adapter.InsertCommand.Parameters(62).Value = Global.System.DBNull.Value
            End If
            If (I026.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(63).Value = CType(I026.Value, Short)
            Else
                Me.Adapter.InsertCommand.Parameters(63).Value = Global.System.DBNull.Value
            End If
            If (I027.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(64).Value = CType(I027.Value, Short)
            Else
                Me.Adapter.InsertCommand.Parameters(64).Value = Global.System.DBNull.Value
            End If
            If (I028.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(65).Value = CType(I028.Value, Short)
            Else
                Me.Adapter.InsertCommand.Parameters(65).Value = Global.System.DBNull.Value
            End If
            If (A020 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(66).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(66).Value = CType(A020, String)
            End If
            If (C040.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(67).Value = CType(C040.Value, Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(67).Value = Global.System.DBNull.Value
            End If
            If (O040.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(68).Value = CType(O040.Value, Double)
            Else
                Me.Adapter.InsertCommand.Parameters(68).Value = Global.System.DBNull.Value
            End If
            If (M100 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(69).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(69).Value = CType(M100, String)
            End If
            If (M150 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(70).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(70).Value = CType(M150, String)
            End If
            If (A030 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(71).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(71).Value = CType(A030, String)
            End If
            If (I030.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(72).Value = CType(I030.Value, Short)
            Else
                Me.Adapter.InsertCommand.Parameters(72).Value = Global.System.DBNull.Value
            End If
            If (I031.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(73).Value = CType(I031.Value, Short)
            Else
                Me.Adapter.InsertCommand.Parameters(73).Value = Global.System.DBNull.Value
            End If
            If (I032.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(74).Value = CType(I032.Value, Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(74).Value = Global.System.DBNull.Value
            End If
            If (M030 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(75).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(75).Value = CType(M030, String)
            End If
            If (M031 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(76).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(76).Value = CType(M031, String)
            End If
            If (M032 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(77).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(77).Value = CType(M032, String)
            End If
            If (M033 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(78).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(78).Value = CType(M033, String)
            End If
            If (M034 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(79).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(79).Value = CType(M034, String)
            End If
            If (I033.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(80).Value = CType(I033.Value, Short)
            Else
                Me.Adapter.InsertCommand.Parameters(80).Value = Global.System.DBNull.Value
            End If
            If (I034.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(81).Value = CType(I034.Value, Short)
            Else
                Me.Adapter.InsertCommand.Parameters(81).Value = Global.System.DBNull.Value
            End If
            If (I035.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(82).Value = CType(I035.Value, Short)
            Else
                Me.Adapter.InsertCommand.Parameters(82).Value = Global.System.DBNull.Value
            End If
            If (A040 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(83).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(83).Value = CType(A040, String)
            End If
            If (I040.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(84).Value = CType(I040.Value, Short)
            Else
                Me.Adapter.InsertCommand.Parameters(84).Value = Global.System.DBNull.Value
            End If
            If (I041.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(85).Value = CType(I041.Value, Short)
            Else
                Me.Adapter.InsertCommand.Parameters(85).Value = Global.System.DBNull.Value
            End If
            If (I042.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(86).Value = CType(I042.Value, Short)
            Else
                Me.Adapter.InsertCommand.Parameters(86).Value = Global.System.DBNull.Value
            End If
            If (I043.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(87).Value = CType(I043.Value, Short)
            Else
                Me.Adapter.InsertCommand.Parameters(87).Value = Global.System.DBNull.Value
            End If
            If (I044.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(88).Value = CType(I044.Value, Short)
            Else
                Me.Adapter.InsertCommand.Parameters(88).Value = Global.System.DBNull.Value
            End If
            If (I045.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(89).Value = CType(I045.Value, Short)
            Else
                Me.Adapter.InsertCommand.Parameters(89).Value = Global.System.DBNull.Value
            End If
            If (A050 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(90).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(90).Value = CType(A050, String)
            End If
            If (A051 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(91).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(91).Value = CType(A051, String)
            End If
            If (A052 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(92).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(92).Value = CType(A052, String)
            End If
            If (A053 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(93).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(93).Value = CType(A053, String)
            End If
            If (C050.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(94).Value = CType(C050.Value, Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(94).Value = Global.System.DBNull.Value
            End If
            If (C051.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(95).Value = CType(C051.Value, Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(95).Value = Global.System.DBNull.Value
            End If
            If (C052.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(96).Value = CType(C052.Value, Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(96).Value = Global.System.DBNull.Value
            End If
            If (C053.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(97).Value = CType(C053.Value, Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(97).Value = Global.System.DBNull.Value
            End If
            If (M900 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(98).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(98).Value = CType(M900, String)
            End If
            If (I050.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(99).Value = CType(I050.Value, Short)
            Else
                Me.Adapter.InsertCommand.Parameters(99).Value = Global.System.DBNull.Value
            End If
            If (I051.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(100).Value = CType(I051.Value, Short)
            Else
                Me.Adapter.InsertCommand.Parameters(100).Value = Global.System.DBNull.Value
            End If
            If (I052.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(101).Value = CType(I052.Value, Short)
            Else
                Me.Adapter.InsertCommand.Parameters(101).Value = Global.System.DBNull.Value
            End If
            If (I053.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(102).Value = CType(I053.Value, Short)
            Else
                Me.Adapter.InsertCommand.Parameters(102).Value = Global.System.DBNull.Value
            End If
            If (I054.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(103).Value = CType(I054.Value, Short)
            Else
                Me.Adapter.InsertCommand.Parameters(103).Value = Global.System.DBNull.Value
            End If
            If (I055.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(104).Value = CType(I055.Value, Short)
            Else
                Me.Adapter.InsertCommand.Parameters(104).Value = Global.System.DBNull.Value
            End If
            If (S010.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(105).Value = CType(S010.Value, Single)
            Else
                Me.Adapter.InsertCommand.Parameters(105).Value = Global.System.DBNull.Value
            End If
            If (S030.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(106).Value = CType(S030.Value, Single)
            Else
                Me.Adapter.InsertCommand.Parameters(106).Value = Global.System.DBNull.Value
            End If
            If (S031.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(107).Value = CType(S031.Value, Single)
            Else
                Me.Adapter.InsertCommand.Parameters(107).Value = Global.System.DBNull.Value
            End If
            If (S032.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(108).Value = CType(S032.Value, Single)
            Else
                Me.Adapter.InsertCommand.Parameters(108).Value = Global.System.DBNull.Value
            End If
            If (S033.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(109).Value = CType(S033.Value, Single)
            Else
                Me.Adapter.InsertCommand.Parameters(109).Value = Global.System.DBNull.Value
            End If
            If (S034.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(110).Value = CType(S034.Value, Single)
            Else
                Me.Adapter.InsertCommand.Parameters(110).Value = Global.System.DBNull.Value
            End If
            If (S035.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(111).Value = CType(S035.Value, Single)
            Else
                Me.Adapter.InsertCommand.Parameters(111).Value = Global.System.DBNull.Value
            End If
            If (S036.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(112).Value = CType(S036.Value, Single)
            Else
                Me.Adapter.InsertCommand.Parameters(112).Value = Global.System.DBNull.Value
            End If
            If (S037.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(113).Value = CType(S037.Value, Single)
            Else
                Me.Adapter.InsertCommand.Parameters(113).Value = Global.System.DBNull.Value
            End If
            If (S038.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(114).Value = CType(S038.Value, Single)
            Else
                Me.Adapter.InsertCommand.Parameters(114).Value = Global.System.DBNull.Value
            End If
            If (S039.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(115).Value = CType(S039.Value, Single)
            Else
                Me.Adapter.InsertCommand.Parameters(115).Value = Global.System.DBNull.Value
            End If
            If (A018 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(116).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(116).Value = CType(A018, String)
            End If
            If (A019 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(117).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(117).Value = CType(A019, String)
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.InsertCommand.Connection.State
            If ((Me.Adapter.InsertCommand.Connection.State And Global.System.Data.ConnectionState.Open) _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.InsertCommand.Connection.Open()
            End If
            Try
                Dim returnValue As Integer = Me.Adapter.InsertCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.InsertCommand.Connection.Close()
                End If
            End Try
        End Function

    End Class

End Namespace
