Namespace DataSet_GITableAdapters
    
    Partial Public Class T031TableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private _connection As Global.System.Data.OleDb.OleDbConnection
        
        Private _commandCollection() As Global.System.Data.OleDb.OleDbCommand
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.OleDb.OleDbConnection()
            Me._connection.ConnectionString = Global.FX.My.MySettings.Default.DatabaseConnectionString_GI
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.OleDb.OleDbCommand(1) {}
            Me._commandCollection(0) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT B000, L000, L001, A001, A006, A007, A008, L006, L007, I000, I001, I002, I00"& _ 
                "3, I004, I005, D000, D001, D010, D011, D012, D013, D014, D015, E010, C010, C011,"& _ 
                " I010, I011, L010, I015, I016, I012, I013, L011, I017, I018, I020, I021, I022, I0"& _ 
                "23, I030, I031, I032, I033, I040, I041, I042, I043, I050, I051, I052, I053, I054,"& _ 
                " I055, I056, I057, I058, I059, I060, I061, I062, I063, I064, I065, I066, I067, I0"& _ 
                "68, I069, I070, I071, I072, I073, I074, I075, I076, I077, I078, I079, I080, I081,"& _ 
                " I082, I083, I084, I085, I086, I087, I088, I089, L020, L021, L022, L023, L024, L0"& _ 
                "25, L026, L027, L028, L029, L030, L031, L032, L033, L034, L035, L036, L037, L038,"& _ 
                " L039, A010, A011, A012, A013, A014, A015, A016, A017, A018, A019, A020, A021, A0"& _ 
                "22, A023, A024, A025, A026, A027, A028, A029, A030, A031, A032, A033, A034, A035,"& _ 
                " A036, A037, A038, A039, A040, A041, A042, A043, A044, A045, A046, A047, A048, A0"& _ 
                "49, M010, M011, M012, M013, M014, M015, M020, M021, M022, M023, M024, M025, M030,"& _ 
                " M031, M032, M033, M034, M035, M100, M101, M102, M103, M104, M105, M106, M107, M1"& _ 
                "08, M109, M110, M111, M112, M113, M114, M115, M116, M117, M118, M119, M150, M151,"& _ 
                " M152, M153, M154, M155, M156, M157, M158, M159, S010, S020, S021, S022, S023, S0"& _ 
                "24, S030, S031, S032, S033, S034, S035, S036, S037, S038, S039, M900 FROM T031"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "SELECT            B000, L000, L001, A001, A006, A007, A008, L006, L007, I000, I00"& _ 
                "1, I002, I003, I004, I005, D000, D001, D010, D011, D012, D013, D014, D015, E010,"& _ 
                " C010, C011, I010, I011, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                        L010, I015, I016, I012, I013, L011, I017"& _ 
                ", I018, I020, I021, I022, I023, I030, I031, I032, I033, I040, I041, I042, I043, "& _ 
                "I050, I051, I052, I053, I054, I055, I056, I057, I058, I059, I060, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"       "& _ 
                "                 I061, I062, I063, I064, I065, I066, I067, I068, I069, I070, "& _ 
                "I071, I072, I073, I074, I075, I076, I077, I078, I079, I080, I081, I082, I083, I08"& _ 
                "4, I085, I086, I087, I088, I089, L020, L021, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                        L022, L023, "& _ 
                "L024, L025, L026, L027, L028, L029, L030, L031, L032, L033, L034, L035, L036, L03"& _ 
                "7, L038, L039, A010, A011, A012, A013, A014, A015, A016, A017, A018, A019, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"       "& _ 
                "                 A020, A021, A022, A023, A024, A025, A026, A027, A028, A029"& _ 
                ", A030, A031, A032, A033, A034, A035, A036, A037, A038, A039, A040, A041, A042, A"& _ 
                "043, A044, A045, A046, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                        A047, A048, A049, M010, M011, M012, M0"& _ 
                "13, M014, M015, M020, M021, M022, M023, M024, M025, M030, M031, M032, M033, M034,"& _ 
                " M035, M100, M101, M102, M103, M104, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                        M105, M106, M107, M108, M109, M110, M"& _ 
                "111, M112, M113, M114, M115, M116, M117, M118, M119, M150, M151, M152, M153, M15"& _ 
                "4, M155, M156, M157, M158, M159, S010, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                        S020, S021, S022, "& _ 
                "S023, S024, S030, S031, S032, S033, S034, S035, S036, S037, S038, S039, M900"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM"& _ 
                "              T031"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"WHERE             (L000 = ?) AND (L001 = ?)"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("L000", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "L000", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("L001", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "L001", Global.System.Data.DataRowVersion.Current, false, Nothing))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As DataSet_GI.T031DataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], true)>  _
        Public Overloads Overridable Function GetData() As DataSet_GI.T031DataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As DataSet_GI.T031DataTable = New DataSet_GI.T031DataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overloads Overridable Function FillByID(ByVal dataTable As DataSet_GI.T031DataTable, ByVal L000 As Global.System.Nullable(Of Integer), ByVal L001 As Global.System.Nullable(Of Integer)) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            If (L000.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(L000.Value,Integer)
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (L001.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(L001.Value,Integer)
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overloads Overridable Function GetDataByID(ByVal L000 As Global.System.Nullable(Of Integer), ByVal L001 As Global.System.Nullable(Of Integer)) As DataSet_GI.T031DataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            If (L000.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(L000.Value,Integer)
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (L001.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(L001.Value,Integer)
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            Dim dataTable As DataSet_GI.T031DataTable = New DataSet_GI.T031DataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataTable As DataSet_GI.T031DataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataSet As DataSet_GI) As Integer
            Return Me.Adapter.Update(dataSet, "T031")
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataRow As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(New Global.System.Data.DataRow() {dataRow})
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataRows() As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(dataRows)
        End Function
    End Class
    
End Namespace
