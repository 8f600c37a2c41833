Partial Public Class DataSet_User
    Inherits Global.System.Data.DataSet
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("Data")) Is Nothing) Then
                Me.Tables.Add(New DataDataTable(ds.Tables("Data")))
            End If
            If (Not (ds.Tables("T286")) Is Nothing) Then
                Me.Tables.Add(New T286DataTable(ds.Tables("T286")))
            End If
            If (Not (ds.Tables("Lock")) Is Nothing) Then
                Me.Tables.Add(New LockDataTable(ds.Tables("Lock")))
            End If
            If (Not (ds.Tables("T214")) Is Nothing) Then
                Me.Tables.Add(New T214DataTable(ds.Tables("T214")))
            End If
            If (Not (ds.Tables("T216")) Is Nothing) Then
                Me.Tables.Add(New T216DataTable(ds.Tables("T216")))
            End If
            If (Not (ds.Tables("T221")) Is Nothing) Then
                Me.Tables.Add(New T221DataTable(ds.Tables("T221")))
            End If
            If (Not (ds.Tables("T222")) Is Nothing) Then
                Me.Tables.Add(New T222DataTable(ds.Tables("T222")))
            End If
            If (Not (ds.Tables("T224")) Is Nothing) Then
                Me.Tables.Add(New T224DataTable(ds.Tables("T224")))
            End If
            If (Not (ds.Tables("T226")) Is Nothing) Then
                Me.Tables.Add(New T226DataTable(ds.Tables("T226")))
            End If
            If (Not (ds.Tables("T227")) Is Nothing) Then
                Me.Tables.Add(New T227DataTable(ds.Tables("T227")))
            End If
            If (Not (ds.Tables("T228")) Is Nothing) Then
                Me.Tables.Add(New T228DataTable(ds.Tables("T228")))
            End If
            If (Not (ds.Tables("T230")) Is Nothing) Then
                Me.Tables.Add(New T230DataTable(ds.Tables("T230")))
            End If
            If (Not (ds.Tables("T231")) Is Nothing) Then
                Me.Tables.Add(New T231DataTable(ds.Tables("T231")))
            End If
            If (Not (ds.Tables("T244")) Is Nothing) Then
                Me.Tables.Add(New T244DataTable(ds.Tables("T244")))
            End If
            If (Not (ds.Tables("T246")) Is Nothing) Then
                Me.Tables.Add(New T246DataTable(ds.Tables("T246")))
            End If
            If (Not (ds.Tables("T250")) Is Nothing) Then
                Me.Tables.Add(New T250DataTable(ds.Tables("T250")))
            End If
            If (Not (ds.Tables("T251")) Is Nothing) Then
                Me.Tables.Add(New T251DataTable(ds.Tables("T251")))
            End If
            If (Not (ds.Tables("T252")) Is Nothing) Then
                Me.Tables.Add(New T252DataTable(ds.Tables("T252")))
            End If
            If (Not (ds.Tables("T253")) Is Nothing) Then
                Me.Tables.Add(New T253DataTable(ds.Tables("T253")))
            End If
            If (Not (ds.Tables("T254")) Is Nothing) Then
                Me.Tables.Add(New T254DataTable(ds.Tables("T254")))
            End If
            If (Not (ds.Tables("T256")) Is Nothing) Then
                Me.Tables.Add(New T256DataTable(ds.Tables("T256")))
            End If
            If (Not (ds.Tables("T260")) Is Nothing) Then
                Me.Tables.Add(New T260DataTable(ds.Tables("T260")))
            End If
            If (Not (ds.Tables("T261")) Is Nothing) Then
                Me.Tables.Add(New T261DataTable(ds.Tables("T261")))
            End If
            If (Not (ds.Tables("T262")) Is Nothing) Then
                Me.Tables.Add(New T262DataTable(ds.Tables("T262")))
            End If
            If (Not (ds.Tables("T263")) Is Nothing) Then
                Me.Tables.Add(New T263DataTable(ds.Tables("T263")))
            End If
            If (Not (ds.Tables("T264")) Is Nothing) Then
                Me.Tables.Add(New T264DataTable(ds.Tables("T264")))
            End If
            If (Not (ds.Tables("T266")) Is Nothing) Then
                Me.Tables.Add(New T266DataTable(ds.Tables("T266")))
            End If
            If (Not (ds.Tables("T270")) Is Nothing) Then
                Me.Tables.Add(New T270DataTable(ds.Tables("T270")))
            End If
            If (Not (ds.Tables("T271")) Is Nothing) Then
                Me.Tables.Add(New T271DataTable(ds.Tables("T271")))
            End If
            If (Not (ds.Tables("T272")) Is Nothing) Then
                Me.Tables.Add(New T272DataTable(ds.Tables("T272")))
            End If
            If (Not (ds.Tables("T273")) Is Nothing) Then
                Me.Tables.Add(New T273DataTable(ds.Tables("T273")))
            End If
            If (Not (ds.Tables("T274")) Is Nothing) Then
                Me.Tables.Add(New T274DataTable(ds.Tables("T274")))
            End If
            If (Not (ds.Tables("T276")) Is Nothing) Then
                Me.Tables.Add(New T276DataTable(ds.Tables("T276")))
            End If
            If (Not (ds.Tables("T278")) Is Nothing) Then
                Me.Tables.Add(New T278DataTable(ds.Tables("T278")))
            End If
            If (Not (ds.Tables("T280")) Is Nothing) Then
                Me.Tables.Add(New T280DataTable(ds.Tables("T280")))
            End If
            If (Not (ds.Tables("T281")) Is Nothing) Then
                Me.Tables.Add(New T281DataTable(ds.Tables("T281")))
            End If
            If (Not (ds.Tables("T282")) Is Nothing) Then
                Me.Tables.Add(New T282DataTable(ds.Tables("T282")))
            End If
            If (Not (ds.Tables("T284")) Is Nothing) Then
                Me.Tables.Add(New T284DataTable(ds.Tables("T284")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableData = CType(Me.Tables("Data"),DataDataTable)
        If (initTable = true) Then
            If (Not (Me.tableData) Is Nothing) Then
                Me.tableData.InitVars
            End If
        End If
        Me.tableT286 = CType(Me.Tables("T286"),T286DataTable)
        If (initTable = true) Then
            If (Not (Me.tableT286) Is Nothing) Then
                Me.tableT286.InitVars
            End If
        End If
        Me.tableLock = CType(Me.Tables("Lock"),LockDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLock) Is Nothing) Then
                Me.tableLock.InitVars
            End If
        End If
        Me.tableT214 = CType(Me.Tables("T214"),T214DataTable)
        If (initTable = true) Then
            If (Not (Me.tableT214) Is Nothing) Then
                Me.tableT214.InitVars
            End If
        End If
        Me.tableT216 = CType(Me.Tables("T216"),T216DataTable)
        If (initTable = true) Then
            If (Not (Me.tableT216) Is Nothing) Then
                Me.tableT216.InitVars
            End If
        End If
        Me.tableT221 = CType(Me.Tables("T221"),T221DataTable)
        If (initTable = true) Then
            If (Not (Me.tableT221) Is Nothing) Then
                Me.tableT221.InitVars
            End If
        End If
        Me.tableT222 = CType(Me.Tables("T222"),T222DataTable)
        If (initTable = true) Then
            If (Not (Me.tableT222) Is Nothing) Then
                Me.tableT222.InitVars
            End If
        End If
        Me.tableT224 = CType(Me.Tables("T224"),T224DataTable)
        If (initTable = true) Then
            If (Not (Me.tableT224) Is Nothing) Then
                Me.tableT224.InitVars
            End If
        End If
        Me.tableT226 = CType(Me.Tables("T226"),T226DataTable)
        If (initTable = true) Then
            If (Not (Me.tableT226) Is Nothing) Then
                Me.tableT226.InitVars
            End If
        End If
        Me.tableT227 = CType(Me.Tables("T227"),T227DataTable)
        If (initTable = true) Then
            If (Not (Me.tableT227) Is Nothing) Then
                Me.tableT227.InitVars
            End If
        End If
        Me.tableT228 = CType(Me.Tables("T228"),T228DataTable)
        If (initTable = true) Then
            If (Not (Me.tableT228) Is Nothing) Then
                Me.tableT228.InitVars
            End If
        End If
        Me.tableT230 = CType(Me.Tables("T230"),T230DataTable)
        If (initTable = true) Then
            If (Not (Me.tableT230) Is Nothing) Then
                Me.tableT230.InitVars
            End If
        End If
        Me.tableT231 = CType(Me.Tables("T231"),T231DataTable)
        If (initTable = true) Then
            If (Not (Me.tableT231) Is Nothing) Then
                Me.tableT231.InitVars
            End If
        End If
        Me.tableT244 = CType(Me.Tables("T244"),T244DataTable)
        If (initTable = true) Then
            If (Not (Me.tableT244) Is Nothing) Then
                Me.tableT244.InitVars
            End If
        End If
        Me.tableT246 = CType(Me.Tables("T246"),T246DataTable)
        If (initTable = true) Then
            If (Not (Me.tableT246) Is Nothing) Then
                Me.tableT246.InitVars
            End If
        End If
        Me.tableT250 = CType(Me.Tables("T250"),T250DataTable)
        If (initTable = true) Then
            If (Not (Me.tableT250) Is Nothing) Then
                Me.tableT250.InitVars
            End If
        End If
        Me.tableT251 = CType(Me.Tables("T251"),T251DataTable)
        If (initTable = true) Then
            If (Not (Me.tableT251) Is Nothing) Then
                Me.tableT251.InitVars
            End If
        End If
        Me.tableT252 = CType(Me.Tables("T252"),T252DataTable)
        If (initTable = true) Then
            If (Not (Me.tableT252) Is Nothing) Then
                Me.tableT252.InitVars
            End If
        End If
        Me.tableT253 = CType(Me.Tables("T253"),T253DataTable)
        If (initTable = true) Then
            If (Not (Me.tableT253) Is Nothing) Then
                Me.tableT253.InitVars
            End If
        End If
        Me.tableT254 = CType(Me.Tables("T254"),T254DataTable)
        If (initTable = true) Then
            If (Not (Me.tableT254) Is Nothing) Then
                Me.tableT254.InitVars
            End If
        End If
        Me.tableT256 = CType(Me.Tables("T256"),T256DataTable)
        If (initTable = true) Then
            If (Not (Me.tableT256) Is Nothing) Then
                Me.tableT256.InitVars
            End If
        End If
        Me.tableT260 = CType(Me.Tables("T260"),T260DataTable)
        If (initTable = true) Then
            If (Not (Me.tableT260) Is Nothing) Then
                Me.tableT260.InitVars
            End If
        End If
        Me.tableT261 = CType(Me.Tables("T261"),T261DataTable)
        If (initTable = true) Then
            If (Not (Me.tableT261) Is Nothing) Then
                Me.tableT261.InitVars
            End If
        End If
        Me.tableT262 = CType(Me.Tables("T262"),T262DataTable)
        If (initTable = true) Then
            If (Not (Me.tableT262) Is Nothing) Then
                Me.tableT262.InitVars
            End If
        End If
        Me.tableT263 = CType(Me.Tables("T263"),T263DataTable)
        If (initTable = true) Then
            If (Not (Me.tableT263) Is Nothing) Then
                Me.tableT263.InitVars
            End If
        End If
        Me.tableT264 = CType(Me.Tables("T264"),T264DataTable)
        If (initTable = true) Then
            If (Not (Me.tableT264) Is Nothing) Then
                Me.tableT264.InitVars
            End If
        End If
        Me.tableT266 = CType(Me.Tables("T266"),T266DataTable)
        If (initTable = true) Then
            If (Not (Me.tableT266) Is Nothing) Then
                Me.tableT266.InitVars
            End If
        End If
        Me.tableT270 = CType(Me.Tables("T270"),T270DataTable)
        If (initTable = true) Then
            If (Not (Me.tableT270) Is Nothing) Then
                Me.tableT270.InitVars
            End If
        End If
        Me.tableT271 = CType(Me.Tables("T271"),T271DataTable)
        If (initTable = true) Then
            If (Not (Me.tableT271) Is Nothing) Then
                Me.tableT271.InitVars
            End If
        End If
        Me.tableT272 = CType(Me.Tables("T272"),T272DataTable)
        If (initTable = true) Then
            If (Not (Me.tableT272) Is Nothing) Then
                Me.tableT272.InitVars
            End If
        End If
        Me.tableT273 = CType(Me.Tables("T273"),T273DataTable)
        If (initTable = true) Then
            If (Not (Me.tableT273) Is Nothing) Then
                Me.tableT273.InitVars
            End If
        End If
        Me.tableT274 = CType(Me.Tables("T274"),T274DataTable)
        If (initTable = true) Then
            If (Not (Me.tableT274) Is Nothing) Then
                Me.tableT274.InitVars
            End If
        End If
        Me.tableT276 = CType(Me.Tables("T276"),T276DataTable)
        If (initTable = true) Then
            If (Not (Me.tableT276) Is Nothing) Then
                Me.tableT276.InitVars
            End If
        End If
        Me.tableT278 = CType(Me.Tables("T278"),T278DataTable)
        If (initTable = true) Then
            If (Not (Me.tableT278) Is Nothing) Then
                Me.tableT278.InitVars
            End If
        End If
        Me.tableT280 = CType(Me.Tables("T280"),T280DataTable)
        If (initTable = true) Then
            If (Not (Me.tableT280) Is Nothing) Then
                Me.tableT280.InitVars
            End If
        End If
        Me.tableT281 = CType(Me.Tables("T281"),T281DataTable)
        If (initTable = true) Then
            If (Not (Me.tableT281) Is Nothing) Then
                Me.tableT281.InitVars
            End If
        End If
        Me.tableT282 = CType(Me.Tables("T282"),T282DataTable)
        If (initTable = true) Then
            If (Not (Me.tableT282) Is Nothing) Then
                Me.tableT282.InitVars
            End If
        End If
        Me.tableT284 = CType(Me.Tables("T284"),T284DataTable)
        If (initTable = true) Then
            If (Not (Me.tableT284) Is Nothing) Then
                Me.tableT284.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "DataSet_User"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DataSet_User.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableData = New DataDataTable()
        Me.Tables.Add(Me.tableData)
        Me.tableT286 = New T286DataTable()
        Me.Tables.Add(Me.tableT286)
        Me.tableLock = New LockDataTable()
        Me.Tables.Add(Me.tableLock)
        Me.tableT214 = New T214DataTable()
        Me.Tables.Add(Me.tableT214)
        Me.tableT216 = New T216DataTable()
        Me.Tables.Add(Me.tableT216)
        Me.tableT221 = New T221DataTable()
        Me.Tables.Add(Me.tableT221)
        Me.tableT222 = New T222DataTable()
        Me.Tables.Add(Me.tableT222)
        Me.tableT224 = New T224DataTable()
        Me.Tables.Add(Me.tableT224)
        Me.tableT226 = New T226DataTable()
        Me.Tables.Add(Me.tableT226)
        Me.tableT227 = New T227DataTable()
        Me.Tables.Add(Me.tableT227)
        Me.tableT228 = New T228DataTable()
        Me.Tables.Add(Me.tableT228)
        Me.tableT230 = New T230DataTable()
        Me.Tables.Add(Me.tableT230)
        Me.tableT231 = New T231DataTable()
        Me.Tables.Add(Me.tableT231)
        Me.tableT244 = New T244DataTable()
        Me.Tables.Add(Me.tableT244)
        Me.tableT246 = New T246DataTable()
        Me.Tables.Add(Me.tableT246)
        Me.tableT250 = New T250DataTable()
        Me.Tables.Add(Me.tableT250)
        Me.tableT251 = New T251DataTable()
        Me.Tables.Add(Me.tableT251)
        Me.tableT252 = New T252DataTable()
        Me.Tables.Add(Me.tableT252)
        Me.tableT253 = New T253DataTable()
        Me.Tables.Add(Me.tableT253)
        Me.tableT254 = New T254DataTable()
        Me.Tables.Add(Me.tableT254)
        Me.tableT256 = New T256DataTable()
        Me.Tables.Add(Me.tableT256)
        Me.tableT260 = New T260DataTable()
        Me.Tables.Add(Me.tableT260)
        Me.tableT261 = New T261DataTable()
        Me.Tables.Add(Me.tableT261)
        Me.tableT262 = New T262DataTable()
        Me.Tables.Add(Me.tableT262)
        Me.tableT263 = New T263DataTable()
        Me.Tables.Add(Me.tableT263)
        Me.tableT264 = New T264DataTable()
        Me.Tables.Add(Me.tableT264)
        Me.tableT266 = New T266DataTable()
        Me.Tables.Add(Me.tableT266)
        Me.tableT270 = New T270DataTable()
        Me.Tables.Add(Me.tableT270)
        Me.tableT271 = New T271DataTable()
        Me.Tables.Add(Me.tableT271)
        Me.tableT272 = New T272DataTable()
        Me.Tables.Add(Me.tableT272)
        Me.tableT273 = New T273DataTable()
        Me.Tables.Add(Me.tableT273)
        Me.tableT274 = New T274DataTable()
        Me.Tables.Add(Me.tableT274)
        Me.tableT276 = New T276DataTable()
        Me.Tables.Add(Me.tableT276)
        Me.tableT278 = New T278DataTable()
        Me.Tables.Add(Me.tableT278)
        Me.tableT280 = New T280DataTable()
        Me.Tables.Add(Me.tableT280)
        Me.tableT281 = New T281DataTable()
        Me.Tables.Add(Me.tableT281)
        Me.tableT282 = New T282DataTable()
        Me.Tables.Add(Me.tableT282)
        Me.tableT284 = New T284DataTable()
        Me.Tables.Add(Me.tableT284)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeData() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeT286() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeLock() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeT214() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeT216() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeT221() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeT222() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeT224() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeT226() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeT227() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeT228() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeT230() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeT231() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeT244() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeT246() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeT250() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeT251() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeT252() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeT253() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeT254() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeT256() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeT260() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeT261() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeT262() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeT263() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeT264() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeT266() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeT270() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeT271() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeT272() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeT273() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeT274() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeT276() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeT278() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeT280() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeT281() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeT282() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeT284() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As DataSet_User = New DataSet_User()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Try 
                Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                dsSchema.Write(s1)
                Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                Do While schemas.MoveNext
                    schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                    s2.SetLength(0)
                    schema.Write(s2)
                    If (s1.Length = s2.Length) Then
                        s1.Position = 0
                        s2.Position = 0
                        
                        Do While ((s1.Position <> s1.Length)  _
                                    AndAlso (s1.ReadByte = s2.ReadByte))
                            
                            
                        Loop
                        If (s1.Position = s1.Length) Then
                            Return type
                        End If
                    End If
                    
                Loop
            Finally
                If (Not (s1) Is Nothing) Then
                    s1.Close
                End If
                If (Not (s2) Is Nothing) Then
                    s2.Close
                End If
            End Try
        End If
        xs.Add(dsSchema)
        Return type
    End Function
End Class
