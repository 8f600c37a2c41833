Partial Public Class DataSet_Hyoujyun
    Inherits Global.System.Data.DataSet
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As DataSet_Hyoujyun = CType(MyBase.Clone,DataSet_Hyoujyun)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("Data")) Is Nothing) Then
                MyBase.Tables.Add(New DataDataTable(ds.Tables("Data")))
            End If
            If (Not (ds.Tables("T186")) Is Nothing) Then
                MyBase.Tables.Add(New T186DataTable(ds.Tables("T186")))
            End If
            If (Not (ds.Tables("Lock")) Is Nothing) Then
                MyBase.Tables.Add(New LockDataTable(ds.Tables("Lock")))
            End If
            If (Not (ds.Tables("T114")) Is Nothing) Then
                MyBase.Tables.Add(New T114DataTable(ds.Tables("T114")))
            End If
            If (Not (ds.Tables("T116")) Is Nothing) Then
                MyBase.Tables.Add(New T116DataTable(ds.Tables("T116")))
            End If
            If (Not (ds.Tables("T121")) Is Nothing) Then
                MyBase.Tables.Add(New T121DataTable(ds.Tables("T121")))
            End If
            If (Not (ds.Tables("T122")) Is Nothing) Then
                MyBase.Tables.Add(New T122DataTable(ds.Tables("T122")))
            End If
            If (Not (ds.Tables("T124")) Is Nothing) Then
                MyBase.Tables.Add(New T124DataTable(ds.Tables("T124")))
            End If
            If (Not (ds.Tables("T126")) Is Nothing) Then
                MyBase.Tables.Add(New T126DataTable(ds.Tables("T126")))
            End If
            If (Not (ds.Tables("T127")) Is Nothing) Then
                MyBase.Tables.Add(New T127DataTable(ds.Tables("T127")))
            End If
            If (Not (ds.Tables("T128")) Is Nothing) Then
                MyBase.Tables.Add(New T128DataTable(ds.Tables("T128")))
            End If
            If (Not (ds.Tables("T130")) Is Nothing) Then
                MyBase.Tables.Add(New T130DataTable(ds.Tables("T130")))
            End If
            If (Not (ds.Tables("T131")) Is Nothing) Then
                MyBase.Tables.Add(New T131DataTable(ds.Tables("T131")))
            End If
            If (Not (ds.Tables("T144")) Is Nothing) Then
                MyBase.Tables.Add(New T144DataTable(ds.Tables("T144")))
            End If
            If (Not (ds.Tables("T146")) Is Nothing) Then
                MyBase.Tables.Add(New T146DataTable(ds.Tables("T146")))
            End If
            If (Not (ds.Tables("T150")) Is Nothing) Then
                MyBase.Tables.Add(New T150DataTable(ds.Tables("T150")))
            End If
            If (Not (ds.Tables("T151")) Is Nothing) Then
                MyBase.Tables.Add(New T151DataTable(ds.Tables("T151")))
            End If
            If (Not (ds.Tables("T152")) Is Nothing) Then
                MyBase.Tables.Add(New T152DataTable(ds.Tables("T152")))
            End If
            If (Not (ds.Tables("T153")) Is Nothing) Then
                MyBase.Tables.Add(New T153DataTable(ds.Tables("T153")))
            End If
            If (Not (ds.Tables("T154")) Is Nothing) Then
                MyBase.Tables.Add(New T154DataTable(ds.Tables("T154")))
            End If
            If (Not (ds.Tables("T156")) Is Nothing) Then
                MyBase.Tables.Add(New T156DataTable(ds.Tables("T156")))
            End If
            If (Not (ds.Tables("T160")) Is Nothing) Then
                MyBase.Tables.Add(New T160DataTable(ds.Tables("T160")))
            End If
            If (Not (ds.Tables("T161")) Is Nothing) Then
                MyBase.Tables.Add(New T161DataTable(ds.Tables("T161")))
            End If
            If (Not (ds.Tables("T162")) Is Nothing) Then
                MyBase.Tables.Add(New T162DataTable(ds.Tables("T162")))
            End If
            If (Not (ds.Tables("T163")) Is Nothing) Then
                MyBase.Tables.Add(New T163DataTable(ds.Tables("T163")))
            End If
            If (Not (ds.Tables("T164")) Is Nothing) Then
                MyBase.Tables.Add(New T164DataTable(ds.Tables("T164")))
            End If
            If (Not (ds.Tables("T166")) Is Nothing) Then
                MyBase.Tables.Add(New T166DataTable(ds.Tables("T166")))
            End If
            If (Not (ds.Tables("T170")) Is Nothing) Then
                MyBase.Tables.Add(New T170DataTable(ds.Tables("T170")))
            End If
            If (Not (ds.Tables("T171")) Is Nothing) Then
                MyBase.Tables.Add(New T171DataTable(ds.Tables("T171")))
            End If
            If (Not (ds.Tables("T172")) Is Nothing) Then
                MyBase.Tables.Add(New T172DataTable(ds.Tables("T172")))
            End If
            If (Not (ds.Tables("T173")) Is Nothing) Then
                MyBase.Tables.Add(New T173DataTable(ds.Tables("T173")))
            End If
            If (Not (ds.Tables("T174")) Is Nothing) Then
                MyBase.Tables.Add(New T174DataTable(ds.Tables("T174")))
            End If
            If (Not (ds.Tables("T176")) Is Nothing) Then
                MyBase.Tables.Add(New T176DataTable(ds.Tables("T176")))
            End If
            If (Not (ds.Tables("T178")) Is Nothing) Then
                MyBase.Tables.Add(New T178DataTable(ds.Tables("T178")))
            End If
            If (Not (ds.Tables("T180")) Is Nothing) Then
                MyBase.Tables.Add(New T180DataTable(ds.Tables("T180")))
            End If
            If (Not (ds.Tables("T181")) Is Nothing) Then
                MyBase.Tables.Add(New T181DataTable(ds.Tables("T181")))
            End If
            If (Not (ds.Tables("T182")) Is Nothing) Then
                MyBase.Tables.Add(New T182DataTable(ds.Tables("T182")))
            End If
            If (Not (ds.Tables("T184")) Is Nothing) Then
                MyBase.Tables.Add(New T184DataTable(ds.Tables("T184")))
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
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableData = CType(MyBase.Tables("Data"),DataDataTable)
        If (initTable = true) Then
            If (Not (Me.tableData) Is Nothing) Then
                Me.tableData.InitVars
            End If
        End If
        Me.tableT186 = CType(MyBase.Tables("T186"),T186DataTable)
        If (initTable = true) Then
            If (Not (Me.tableT186) Is Nothing) Then
                Me.tableT186.InitVars
            End If
        End If
        Me.tableLock = CType(MyBase.Tables("Lock"),LockDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLock) Is Nothing) Then
                Me.tableLock.InitVars
            End If
        End If
        Me.tableT114 = CType(MyBase.Tables("T114"),T114DataTable)
        If (initTable = true) Then
            If (Not (Me.tableT114) Is Nothing) Then
                Me.tableT114.InitVars
            End If
        End If
        Me.tableT116 = CType(MyBase.Tables("T116"),T116DataTable)
        If (initTable = true) Then
            If (Not (Me.tableT116) Is Nothing) Then
                Me.tableT116.InitVars
            End If
        End If
        Me.tableT121 = CType(MyBase.Tables("T121"),T121DataTable)
        If (initTable = true) Then
            If (Not (Me.tableT121) Is Nothing) Then
                Me.tableT121.InitVars
            End If
        End If
        Me.tableT122 = CType(MyBase.Tables("T122"),T122DataTable)
        If (initTable = true) Then
            If (Not (Me.tableT122) Is Nothing) Then
                Me.tableT122.InitVars
            End If
        End If
        Me.tableT124 = CType(MyBase.Tables("T124"),T124DataTable)
        If (initTable = true) Then
            If (Not (Me.tableT124) Is Nothing) Then
                Me.tableT124.InitVars
            End If
        End If
        Me.tableT126 = CType(MyBase.Tables("T126"),T126DataTable)
        If (initTable = true) Then
            If (Not (Me.tableT126) Is Nothing) Then
                Me.tableT126.InitVars
            End If
        End If
        Me.tableT127 = CType(MyBase.Tables("T127"),T127DataTable)
        If (initTable = true) Then
            If (Not (Me.tableT127) Is Nothing) Then
                Me.tableT127.InitVars
            End If
        End If
        Me.tableT128 = CType(MyBase.Tables("T128"),T128DataTable)
        If (initTable = true) Then
            If (Not (Me.tableT128) Is Nothing) Then
                Me.tableT128.InitVars
            End If
        End If
        Me.tableT130 = CType(MyBase.Tables("T130"),T130DataTable)
        If (initTable = true) Then
            If (Not (Me.tableT130) Is Nothing) Then
                Me.tableT130.InitVars
            End If
        End If
        Me.tableT131 = CType(MyBase.Tables("T131"),T131DataTable)
        If (initTable = true) Then
            If (Not (Me.tableT131) Is Nothing) Then
                Me.tableT131.InitVars
            End If
        End If
        Me.tableT144 = CType(MyBase.Tables("T144"),T144DataTable)
        If (initTable = true) Then
            If (Not (Me.tableT144) Is Nothing) Then
                Me.tableT144.InitVars
            End If
        End If
        Me.tableT146 = CType(MyBase.Tables("T146"),T146DataTable)
        If (initTable = true) Then
            If (Not (Me.tableT146) Is Nothing) Then
                Me.tableT146.InitVars
            End If
        End If
        Me.tableT150 = CType(MyBase.Tables("T150"),T150DataTable)
        If (initTable = true) Then
            If (Not (Me.tableT150) Is Nothing) Then
                Me.tableT150.InitVars
            End If
        End If
        Me.tableT151 = CType(MyBase.Tables("T151"),T151DataTable)
        If (initTable = true) Then
            If (Not (Me.tableT151) Is Nothing) Then
                Me.tableT151.InitVars
            End If
        End If
        Me.tableT152 = CType(MyBase.Tables("T152"),T152DataTable)
        If (initTable = true) Then
            If (Not (Me.tableT152) Is Nothing) Then
                Me.tableT152.InitVars
            End If
        End If
        Me.tableT153 = CType(MyBase.Tables("T153"),T153DataTable)
        If (initTable = true) Then
            If (Not (Me.tableT153) Is Nothing) Then
                Me.tableT153.InitVars
            End If
        End If
        Me.tableT154 = CType(MyBase.Tables("T154"),T154DataTable)
        If (initTable = true) Then
            If (Not (Me.tableT154) Is Nothing) Then
                Me.tableT154.InitVars
            End If
        End If
        Me.tableT156 = CType(MyBase.Tables("T156"),T156DataTable)
        If (initTable = true) Then
            If (Not (Me.tableT156) Is Nothing) Then
                Me.tableT156.InitVars
            End If
        End If
        Me.tableT160 = CType(MyBase.Tables("T160"),T160DataTable)
        If (initTable = true) Then
            If (Not (Me.tableT160) Is Nothing) Then
                Me.tableT160.InitVars
            End If
        End If
        Me.tableT161 = CType(MyBase.Tables("T161"),T161DataTable)
        If (initTable = true) Then
            If (Not (Me.tableT161) Is Nothing) Then
                Me.tableT161.InitVars
            End If
        End If
        Me.tableT162 = CType(MyBase.Tables("T162"),T162DataTable)
        If (initTable = true) Then
            If (Not (Me.tableT162) Is Nothing) Then
                Me.tableT162.InitVars
            End If
        End If
        Me.tableT163 = CType(MyBase.Tables("T163"),T163DataTable)
        If (initTable = true) Then
            If (Not (Me.tableT163) Is Nothing) Then
                Me.tableT163.InitVars
            End If
        End If
        Me.tableT164 = CType(MyBase.Tables("T164"),T164DataTable)
        If (initTable = true) Then
            If (Not (Me.tableT164) Is Nothing) Then
                Me.tableT164.InitVars
            End If
        End If
        Me.tableT166 = CType(MyBase.Tables("T166"),T166DataTable)
        If (initTable = true) Then
            If (Not (Me.tableT166) Is Nothing) Then
                Me.tableT166.InitVars
            End If
        End If
        Me.tableT170 = CType(MyBase.Tables("T170"),T170DataTable)
        If (initTable = true) Then
            If (Not (Me.tableT170) Is Nothing) Then
                Me.tableT170.InitVars
            End If
        End If
        Me.tableT171 = CType(MyBase.Tables("T171"),T171DataTable)
        If (initTable = true) Then
            If (Not (Me.tableT171) Is Nothing) Then
                Me.tableT171.InitVars
            End If
        End If
        Me.tableT172 = CType(MyBase.Tables("T172"),T172DataTable)
        If (initTable = true) Then
            If (Not (Me.tableT172) Is Nothing) Then
                Me.tableT172.InitVars
            End If
        End If
        Me.tableT173 = CType(MyBase.Tables("T173"),T173DataTable)
        If (initTable = true) Then
            If (Not (Me.tableT173) Is Nothing) Then
                Me.tableT173.InitVars
            End If
        End If
        Me.tableT174 = CType(MyBase.Tables("T174"),T174DataTable)
        If (initTable = true) Then
            If (Not (Me.tableT174) Is Nothing) Then
                Me.tableT174.InitVars
            End If
        End If
        Me.tableT176 = CType(MyBase.Tables("T176"),T176DataTable)
        If (initTable = true) Then
            If (Not (Me.tableT176) Is Nothing) Then
                Me.tableT176.InitVars
            End If
        End If
        Me.tableT178 = CType(MyBase.Tables("T178"),T178DataTable)
        If (initTable = true) Then
            If (Not (Me.tableT178) Is Nothing) Then
                Me.tableT178.InitVars
            End If
        End If
        Me.tableT180 = CType(MyBase.Tables("T180"),T180DataTable)
        If (initTable = true) Then
            If (Not (Me.tableT180) Is Nothing) Then
                Me.tableT180.InitVars
            End If
        End If
        Me.tableT181 = CType(MyBase.Tables("T181"),T181DataTable)
        If (initTable = true) Then
            If (Not (Me.tableT181) Is Nothing) Then
                Me.tableT181.InitVars
            End If
        End If
        Me.tableT182 = CType(MyBase.Tables("T182"),T182DataTable)
        If (initTable = true) Then
            If (Not (Me.tableT182) Is Nothing) Then
                Me.tableT182.InitVars
            End If
        End If
        Me.tableT184 = CType(MyBase.Tables("T184"),T184DataTable)
        If (initTable = true) Then
            If (Not (Me.tableT184) Is Nothing) Then
                Me.tableT184.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "DataSet_Hyoujyun"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DataSet_Hyoujyun.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableData = New DataDataTable()
        MyBase.Tables.Add(Me.tableData)
        Me.tableT186 = New T186DataTable()
        MyBase.Tables.Add(Me.tableT186)
        Me.tableLock = New LockDataTable()
        MyBase.Tables.Add(Me.tableLock)
        Me.tableT114 = New T114DataTable()
        MyBase.Tables.Add(Me.tableT114)
        Me.tableT116 = New T116DataTable()
        MyBase.Tables.Add(Me.tableT116)
        Me.tableT121 = New T121DataTable()
        MyBase.Tables.Add(Me.tableT121)
        Me.tableT122 = New T122DataTable()
        MyBase.Tables.Add(Me.tableT122)
        Me.tableT124 = New T124DataTable()
        MyBase.Tables.Add(Me.tableT124)
        Me.tableT126 = New T126DataTable()
        MyBase.Tables.Add(Me.tableT126)
        Me.tableT127 = New T127DataTable()
        MyBase.Tables.Add(Me.tableT127)
        Me.tableT128 = New T128DataTable()
        MyBase.Tables.Add(Me.tableT128)
        Me.tableT130 = New T130DataTable()
        MyBase.Tables.Add(Me.tableT130)
        Me.tableT131 = New T131DataTable()
        MyBase.Tables.Add(Me.tableT131)
        Me.tableT144 = New T144DataTable()
        MyBase.Tables.Add(Me.tableT144)
        Me.tableT146 = New T146DataTable()
        MyBase.Tables.Add(Me.tableT146)
        Me.tableT150 = New T150DataTable()
        MyBase.Tables.Add(Me.tableT150)
        Me.tableT151 = New T151DataTable()
        MyBase.Tables.Add(Me.tableT151)
        Me.tableT152 = New T152DataTable()
        MyBase.Tables.Add(Me.tableT152)
        Me.tableT153 = New T153DataTable()
        MyBase.Tables.Add(Me.tableT153)
        Me.tableT154 = New T154DataTable()
        MyBase.Tables.Add(Me.tableT154)
        Me.tableT156 = New T156DataTable()
        MyBase.Tables.Add(Me.tableT156)
        Me.tableT160 = New T160DataTable()
        MyBase.Tables.Add(Me.tableT160)
        Me.tableT161 = New T161DataTable()
        MyBase.Tables.Add(Me.tableT161)
        Me.tableT162 = New T162DataTable()
        MyBase.Tables.Add(Me.tableT162)
        Me.tableT163 = New T163DataTable()
        MyBase.Tables.Add(Me.tableT163)
        Me.tableT164 = New T164DataTable()
        MyBase.Tables.Add(Me.tableT164)
        Me.tableT166 = New T166DataTable()
        MyBase.Tables.Add(Me.tableT166)
        Me.tableT170 = New T170DataTable()
        MyBase.Tables.Add(Me.tableT170)
        Me.tableT171 = New T171DataTable()
        MyBase.Tables.Add(Me.tableT171)
        Me.tableT172 = New T172DataTable()
        MyBase.Tables.Add(Me.tableT172)
        Me.tableT173 = New T173DataTable()
        MyBase.Tables.Add(Me.tableT173)
        Me.tableT174 = New T174DataTable()
        MyBase.Tables.Add(Me.tableT174)
        Me.tableT176 = New T176DataTable()
        MyBase.Tables.Add(Me.tableT176)
        Me.tableT178 = New T178DataTable()
        MyBase.Tables.Add(Me.tableT178)
        Me.tableT180 = New T180DataTable()
        MyBase.Tables.Add(Me.tableT180)
        Me.tableT181 = New T181DataTable()
        MyBase.Tables.Add(Me.tableT181)
        Me.tableT182 = New T182DataTable()
        MyBase.Tables.Add(Me.tableT182)
        Me.tableT184 = New T184DataTable()
        MyBase.Tables.Add(Me.tableT184)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeData() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeT186() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeLock() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeT114() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeT116() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeT121() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeT122() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeT124() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeT126() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeT127() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeT128() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeT130() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeT131() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeT144() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeT146() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeT150() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeT151() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeT152() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeT153() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeT154() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeT156() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeT160() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeT161() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeT162() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeT163() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeT164() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeT166() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeT170() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeT171() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeT172() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeT173() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeT174() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeT176() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeT178() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeT180() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeT181() As Boolean
        Return false
    End Function
    
End Class
