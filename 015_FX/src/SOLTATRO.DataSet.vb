' Defines table T040 inside the typed data set DataSet_GI, with typed ways to create rows, remove
' rows and be told of row changes. InitClass builds each column with its .NET type, adds a unique
' key over L000, L001 and L002, and sets the string length limits. InitVars instead points the
' same column fields at columns already in the collection, finding each one by name. Rows come
' from NewRowFromBuilder, which lets NewT040Row and the four row-event overrides cast every row to
' T040Row. Each event override runs the base DataTable event first and then raises its typed T040
' counterpart.
Partial Class DataSet_GI
    Inherits DataSet

    Partial Public Class T040DataTable
        Inherits TypedTableBase(Of T040Row)

        ''' <summary>
        ''' Binds each column field to a column that is already in MyBase.Columns, finding it by
        ''' name instead of creating it. The debugger steps over this method and the others marked
        ''' the same way. The fields it fills are the same ones InitClass assigns, so the two
        ''' methods must list the same set of names.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Friend Sub InitVars()
            ' The DataColumnCollection indexer returns Nothing for a name it cannot find instead
            ' of throwing. A name that differs from the one in InitClass therefore leaves the
            ' field Nothing, and the fault only shows where that field is first used.
            Me.columnB000 = MyBase.Columns("B000")
            ' L000, L001 and L002 are the fields that the unique constraint in InitClass is built
            ' from, so these three lookups must succeed for the key columns to be reachable
            ' through fields.
            Me.columnL000 = MyBase.Columns("L000")
            Me.columnL001 = MyBase.Columns("L001")
            Me.columnL002 = MyBase.Columns("L002")
            Me.columnL005 = MyBase.Columns("L005")
            ' Lookup is by name, not by position. The order of these lines need not follow the
            ' column order in InitClass, even though here it does.
            Me.columnD000 = MyBase.Columns("D000")
            Me.columnI000 = MyBase.Columns("I000")
            Me.columnI001 = MyBase.Columns("I001")
            Me.columnI002 = MyBase.Columns("I002")
            Me.columnA000 = MyBase.Columns("A000")
            Me.columnA001 = MyBase.Columns("A001")
            Me.columnA003 = MyBase.Columns("A003")
            Me.columnA004 = MyBase.Columns("A004")
            Me.columnA006 = MyBase.Columns("A006")
            Me.columnA007 = MyBase.Columns("A007")
            Me.columnA008 = MyBase.Columns("A008")
            Me.columnA010 = MyBase.Columns("A010")
            Me.columnA011 = MyBase.Columns("A011")
            Me.columnA012 = MyBase.Columns("A012")
            Me.columnA013 = MyBase.Columns("A013")
            Me.columnA014 = MyBase.Columns("A014")
            Me.columnA015 = MyBase.Columns("A015")
            Me.columnA016 = MyBase.Columns("A016")
            Me.columnA017 = MyBase.Columns("A017")
            ' D010 to D013 are the DateTime columns after the first string block. Only the name
            ' has to match here; the type is fixed by whichever code created the column.
            Me.columnD010 = MyBase.Columns("D010")
            Me.columnD011 = MyBase.Columns("D011")
            Me.columnD012 = MyBase.Columns("D012")
            Me.columnD013 = MyBase.Columns("D013")
            Me.columnC010 = MyBase.Columns("C010")
            Me.columnC011 = MyBase.Columns("C011")
            Me.columnC012 = MyBase.Columns("C012")
            Me.columnC013 = MyBase.Columns("C013")
            Me.columnC014 = MyBase.Columns("C014")
            Me.columnC015 = MyBase.Columns("C015")
            Me.columnO010 = MyBase.Columns("O010")
            Me.columnC020 = MyBase.Columns("C020")
            Me.columnC030 = MyBase.Columns("C030")
            Me.columnC031 = MyBase.Columns("C031")
            Me.columnC032 = MyBase.Columns("C032")
            Me.columnC033 = MyBase.Columns("C033")
            Me.columnC034 = MyBase.Columns("C034")
            Me.columnC035 = MyBase.Columns("C035")
            Me.columnO030 = MyBase.Columns("O030")
            Me.columnO031 = MyBase.Columns("O031")
            Me.columnO035 = MyBase.Columns("O035")
            Me.columnI010 = MyBase.Columns("I010")
            Me.columnI011 = MyBase.Columns("I011")
            Me.columnI012 = MyBase.Columns("I012")
            Me.columnI013 = MyBase.Columns("I013")
            Me.columnI014 = MyBase.Columns("I014")
            Me.columnI015 = MyBase.Columns("I015")
            Me.columnM010 = MyBase.Columns("M010")
            Me.columnM011 = MyBase.Columns("M011")
            Me.columnM012 = MyBase.Columns("M012")
            Me.columnM013 = MyBase.Columns("M013")
            Me.columnM014 = MyBase.Columns("M014")
            Me.columnM015 = MyBase.Columns("M015")
            Me.columnI020 = MyBase.Columns("I020")
            Me.columnI021 = MyBase.Columns("I021")
            Me.columnI022 = MyBase.Columns("I022")
            Me.columnI023 = MyBase.Columns("I023")
            Me.columnI024 = MyBase.Columns("I024")
            Me.columnI025 = MyBase.Columns("I025")
            Me.columnI026 = MyBase.Columns("I026")
            Me.columnI027 = MyBase.Columns("I027")
            Me.columnI028 = MyBase.Columns("I028")
            Me.columnA020 = MyBase.Columns("A020")
            Me.columnC040 = MyBase.Columns("C040")
            Me.columnO040 = MyBase.Columns("O040")
            Me.columnM100 = MyBase.Columns("M100")
            Me.columnM150 = MyBase.Columns("M150")
            ' I032 is looked up like its neighbours, but its column was created as Int32 rather
            ' than Int16. Nothing in this method checks or depends on column types.
            Me.columnA030 = MyBase.Columns("A030")
            Me.columnI030 = MyBase.Columns("I030")
            Me.columnI031 = MyBase.Columns("I031")
            Me.columnI032 = MyBase.Columns("I032")
            Me.columnM030 = MyBase.Columns("M030")
            Me.columnM031 = MyBase.Columns("M031")
            Me.columnM032 = MyBase.Columns("M032")
            Me.columnM033 = MyBase.Columns("M033")
            Me.columnM034 = MyBase.Columns("M034")
            Me.columnI033 = MyBase.Columns("I033")
            Me.columnI034 = MyBase.Columns("I034")
            Me.columnI035 = MyBase.Columns("I035")
            Me.columnA040 = MyBase.Columns("A040")
            Me.columnI040 = MyBase.Columns("I040")
            Me.columnI041 = MyBase.Columns("I041")
            Me.columnI042 = MyBase.Columns("I042")
            Me.columnI043 = MyBase.Columns("I043")
            Me.columnI044 = MyBase.Columns("I044")
            Me.columnI045 = MyBase.Columns("I045")
            Me.columnA050 = MyBase.Columns("A050")
            Me.columnA051 = MyBase.Columns("A051")
            Me.columnA052 = MyBase.Columns("A052")
            Me.columnA053 = MyBase.Columns("A053")
            Me.columnC050 = MyBase.Columns("C050")
            Me.columnC051 = MyBase.Columns("C051")
            Me.columnC052 = MyBase.Columns("C052")
            Me.columnC053 = MyBase.Columns("C053")
            Me.columnM900 = MyBase.Columns("M900")
            Me.columnI050 = MyBase.Columns("I050")
            Me.columnI051 = MyBase.Columns("I051")
            Me.columnI052 = MyBase.Columns("I052")
            Me.columnI053 = MyBase.Columns("I053")
            Me.columnI054 = MyBase.Columns("I054")
            Me.columnI055 = MyBase.Columns("I055")
            ' The S columns are Single in InitClass. As everywhere in this method, only the name
            ' links the field to the column.
            Me.columnS010 = MyBase.Columns("S010")
            Me.columnS030 = MyBase.Columns("S030")
            Me.columnS031 = MyBase.Columns("S031")
            Me.columnS032 = MyBase.Columns("S032")
            Me.columnS033 = MyBase.Columns("S033")
            Me.columnS034 = MyBase.Columns("S034")
            Me.columnS035 = MyBase.Columns("S035")
            Me.columnS036 = MyBase.Columns("S036")
            Me.columnS037 = MyBase.Columns("S037")
            Me.columnS038 = MyBase.Columns("S038")
            Me.columnS039 = MyBase.Columns("S039")
            ' A field with no line here keeps the value it held before the call. Any new column
            ' added to InitClass also needs a matching lookup in this method.
            Me.columnA018 = MyBase.Columns("A018")
            Me.columnA019 = MyBase.Columns("A019")
        End Sub

        ''' <summary>
        ''' Builds the table schema from scratch. It creates each column with its name and type,
        ''' adds each one to MyBase.Columns in a fixed order, and only then adds the key constraint
        ''' and the null and length rules, which need the column objects to exist.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Private Sub InitClass()
            ' The position of each Columns.Add call sets the column's ordinal, so B000 is ordinal
            ' 0. Inserting or reordering columns shifts the index of every later column for code
            ' that reads rows by position.
            Me.columnB000 = New System.Data.DataColumn("B000", GetType(System.Byte), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnB000)
            ' L000, L001 and L002 are Int32, holding values from -2,147,483,648 to 2,147,483,647.
            ' Together they form the composite key declared after all columns are added.
            Me.columnL000 = New System.Data.DataColumn("L000", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL000)
            Me.columnL001 = New System.Data.DataColumn("L001", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL001)
            Me.columnL002 = New System.Data.DataColumn("L002", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL002)
            Me.columnL005 = New System.Data.DataColumn("L005", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL005)
            ' D000 is a DateTime column. A value that cannot be converted to DateTime is rejected
            ' when it is assigned to the row.
            Me.columnD000 = New System.Data.DataColumn("D000", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnD000)
            Me.columnI000 = New System.Data.DataColumn("I000", GetType(System.Int16), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI000)
            Me.columnI001 = New System.Data.DataColumn("I001", GetType(System.Int16), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI001)
            Me.columnI002 = New System.Data.DataColumn("I002", GetType(System.Int16), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI002)
            ' String columns start with no length limit. Each one receives its MaxLength near the
            ' end of this method, after the constraint is added.
            Me.columnA000 = New System.Data.DataColumn("A000", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA000)
            Me.columnA001 = New System.Data.DataColumn("A001", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA001)
            Me.columnA003 = New System.Data.DataColumn("A003", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA003)
            Me.columnA004 = New System.Data.DataColumn("A004", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA004)
            Me.columnA006 = New System.Data.DataColumn("A006", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA006)
            Me.columnA007 = New System.Data.DataColumn("A007", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA007)
            Me.columnA008 = New System.Data.DataColumn("A008", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA008)
            Me.columnA010 = New System.Data.DataColumn("A010", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA010)
            Me.columnA011 = New System.Data.DataColumn("A011", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA011)
            Me.columnA012 = New System.Data.DataColumn("A012", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA012)
            Me.columnA013 = New System.Data.DataColumn("A013", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA013)
            Me.columnA014 = New System.Data.DataColumn("A014", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA014)
            Me.columnA015 = New System.Data.DataColumn("A015", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA015)
            Me.columnA016 = New System.Data.DataColumn("A016", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA016)
            Me.columnA017 = New System.Data.DataColumn("A017", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA017)
            Me.columnD010 = New System.Data.DataColumn("D010", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnD010)
            Me.columnD011 = New System.Data.DataColumn("D011", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnD011)
            Me.columnD012 = New System.Data.DataColumn("D012", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnD012)
            Me.columnD013 = New System.Data.DataColumn("D013", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnD013)
            ' The C columns are Decimal, which keeps base-10 fractions exact. For example, 0.1
            ' plus 0.2 stored here compares equal to 0.3.
            Me.columnC010 = New System.Data.DataColumn("C010", GetType(System.Decimal), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC010)
            Me.columnC011 = New System.Data.DataColumn("C011", GetType(System.Decimal), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC011)
            Me.columnC012 = New System.Data.DataColumn("C012", GetType(System.Decimal), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC012)
            Me.columnC013 = New System.Data.DataColumn("C013", GetType(System.Decimal), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC013)
            Me.columnC014 = New System.Data.DataColumn("C014", GetType(System.Decimal), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC014)
            Me.columnC015 = New System.Data.DataColumn("C015", GetType(System.Decimal), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC015)
            ' O010 is Double, unlike the Decimal C columns around it. Double does not hold base-10
            ' fractions exactly: 0.1 plus 0.2 gives 0.30000000000000004, so equality tests against
            ' Decimal-style literals can fail.
            Me.columnO010 = New System.Data.DataColumn("O010", GetType(System.Double), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnO010)
            Me.columnC020 = New System.Data.DataColumn("C020", GetType(System.Decimal), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC020)
            Me.columnC030 = New System.Data.DataColumn("C030", GetType(System.Decimal), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC030)
            Me.columnC031 = New System.Data.DataColumn("C031", GetType(System.Decimal), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC031)
            Me.columnC032 = New System.Data.DataColumn("C032", GetType(System.Decimal), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC032)
            Me.columnC033 = New System.Data.DataColumn("C033", GetType(System.Decimal), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC033)
            Me.columnC034 = New System.Data.DataColumn("C034", GetType(System.Decimal), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC034)
            Me.columnC035 = New System.Data.DataColumn("C035", GetType(System.Decimal), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC035)
            Me.columnO030 = New System.Data.DataColumn("O030", GetType(System.Double), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnO030)
            Me.columnO031 = New System.Data.DataColumn("O031", GetType(System.Double), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnO031)
            Me.columnO035 = New System.Data.DataColumn("O035", GetType(System.Double), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnO035)
            Me.columnI010 = New System.Data.DataColumn("I010", GetType(System.Int16), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI010)
            Me.columnI011 = New System.Data.DataColumn("I011", GetType(System.Int16), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI011)
            Me.columnI012 = New System.Data.DataColumn("I012", GetType(System.Int16), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI012)
            Me.columnI013 = New System.Data.DataColumn("I013", GetType(System.Int16), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI013)
            Me.columnI014 = New System.Data.DataColumn("I014", GetType(System.Int16), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI014)
            Me.columnI015 = New System.Data.DataColumn("I015", GetType(System.Int16), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI015)
            ' M010 to M015 are String columns. Further down they all share one much larger
            ' MaxLength than the A columns.
            Me.columnM010 = New System.Data.DataColumn("M010", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM010)
            Me.columnM011 = New System.Data.DataColumn("M011", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM011)
            Me.columnM012 = New System.Data.DataColumn("M012", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM012)
            Me.columnM013 = New System.Data.DataColumn("M013", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM013)
            Me.columnM014 = New System.Data.DataColumn("M014", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM014)
            Me.columnM015 = New System.Data.DataColumn("M015", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM015)
            Me.columnI020 = New System.Data.DataColumn("I020", GetType(System.Int16), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI020)
            Me.columnI021 = New System.Data.DataColumn("I021", GetType(System.Int16), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI021)
            Me.columnI022 = New System.Data.DataColumn("I022", GetType(System.Int16), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI022)
            Me.columnI023 = New System.Data.DataColumn("I023", GetType(System.Int16), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI023)
            Me.columnI024 = New System.Data.DataColumn("I024", GetType(System.Int16), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI024)
            Me.columnI025 = New System.Data.DataColumn("I025", GetType(System.Int16), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI025)
            Me.columnI026 = New System.Data.DataColumn("I026", GetType(System.Int16), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI026)
            Me.columnI027 = New System.Data.DataColumn("I027", GetType(System.Int16), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI027)
            Me.columnI028 = New System.Data.DataColumn("I028", GetType(System.Int16), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI028)
            Me.columnA020 = New System.Data.DataColumn("A020", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA020)
            ' C040 and O040 sit together as a Decimal and a Double column. A value copied between
            ' them changes exactness: a Double such as 0.30000000000000004 converts to a Decimal
            ' with those extra digits.
            Me.columnC040 = New System.Data.DataColumn("C040", GetType(System.Decimal), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC040)
            Me.columnO040 = New System.Data.DataColumn("O040", GetType(System.Double), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnO040)
            Me.columnM100 = New System.Data.DataColumn("M100", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM100)
            Me.columnM150 = New System.Data.DataColumn("M150", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM150)
            Me.columnA030 = New System.Data.DataColumn("A030", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA030)
            Me.columnI030 = New System.Data.DataColumn("I030", GetType(System.Int16), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI030)
            Me.columnI031 = New System.Data.DataColumn("I031", GetType(System.Int16), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI031)
            ' I032 is Int32 while I030, I031 and I033 are Int16. So 40000 fits in I032 but makes
            ' an assignment to I031 throw.
            Me.columnI032 = New System.Data.DataColumn("I032", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI032)
            Me.columnM030 = New System.Data.DataColumn("M030", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM030)
            Me.columnM031 = New System.Data.DataColumn("M031", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM031)
            Me.columnM032 = New System.Data.DataColumn("M032", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM032)
            Me.columnM033 = New System.Data.DataColumn("M033", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM033)
            Me.columnM034 = New System.Data.DataColumn("M034", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM034)
            Me.columnI033 = New System.Data.DataColumn("I033", GetType(System.Int16), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI033)
            Me.columnI034 = New System.Data.DataColumn("I034", GetType(System.Int16), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI034)
            Me.columnI035 = New System.Data.DataColumn("I035", GetType(System.Int16), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI035)
            Me.columnA040 = New System.Data.DataColumn("A040", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA040)
            Me.columnI040 = New System.Data.DataColumn("I040", GetType(System.Int16), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI040)
            Me.columnI041 = New System.Data.DataColumn("I041", GetType(System.Int16), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI041)
            Me.columnI042 = New System.Data.DataColumn("I042", GetType(System.Int16), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI042)
            Me.columnI043 = New System.Data.DataColumn("I043", GetType(System.Int16), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI043)
            Me.columnI044 = New System.Data.DataColumn("I044", GetType(System.Int16), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI044)
            Me.columnI045 = New System.Data.DataColumn("I045", GetType(System.Int16), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI045)
            Me.columnA050 = New System.Data.DataColumn("A050", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA050)
            Me.columnA051 = New System.Data.DataColumn("A051", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA051)
            Me.columnA052 = New System.Data.DataColumn("A052", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA052)
            Me.columnA053 = New System.Data.DataColumn("A053", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA053)
            Me.columnC050 = New System.Data.DataColumn("C050", GetType(System.Decimal), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC050)
            Me.columnC051 = New System.Data.DataColumn("C051", GetType(System.Decimal), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC051)
            Me.columnC052 = New System.Data.DataColumn("C052", GetType(System.Decimal), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC052)
            Me.columnC053 = New System.Data.DataColumn("C053", GetType(System.Decimal), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC053)
            Me.columnM900 = New System.Data.DataColumn("M900", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM900)
            Me.columnI050 = New System.Data.DataColumn("I050", GetType(System.Int16), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI050)
            Me.columnI051 = New System.Data.DataColumn("I051", GetType(System.Int16), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI051)
            Me.columnI052 = New System.Data.DataColumn("I052", GetType(System.Int16), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI052)
            Me.columnI053 = New System.Data.DataColumn("I053", GetType(System.Int16), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI053)
            Me.columnI054 = New System.Data.DataColumn("I054", GetType(System.Int16), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI054)
            Me.columnI055 = New System.Data.DataColumn("I055", GetType(System.Int16), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI055)
            ' The S columns are Single, with about seven significant digits. For example,
            ' 16,777,217 assigned to S010 is stored as 16,777,216 because Single cannot represent
            ' the odd integer above 2^24.
            Me.columnS010 = New System.Data.DataColumn("S010", GetType(System.Single), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS010)
            Me.columnS030 = New System.Data.DataColumn("S030", GetType(System.Single), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS030)
            Me.columnS031 = New System.Data.DataColumn("S031", GetType(System.Single), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS031)
            Me.columnS032 = New System.Data.DataColumn("S032", GetType(System.Single), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS032)
            Me.columnS033 = New System.Data.DataColumn("S033", GetType(System.Single), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS033)
            Me.columnS034 = New System.Data.DataColumn("S034", GetType(System.Single), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS034)
            Me.columnS035 = New System.Data.DataColumn("S035", GetType(System.Single), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS035)
            Me.columnS036 = New System.Data.DataColumn("S036", GetType(System.Single), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS036)
            Me.columnS037 = New System.Data.DataColumn("S037", GetType(System.Single), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS037)
            Me.columnS038 = New System.Data.DataColumn("S038", GetType(System.Single), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS038)
            Me.columnS039 = New System.Data.DataColumn("S039", GetType(System.Single), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS039)
            ' A018 and A019 are added after the S columns, so they hold the last two ordinals even
            ' though their names sort next to A017. Positional access must use those last indexes.
            Me.columnA018 = New System.Data.DataColumn("A018", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA018)
            Me.columnA019 = New System.Data.DataColumn("A019", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA019)
            ' Declares L000, L001 and L002 together as a unique key, and the True argument makes
            ' it the primary key. Rows (1,1,1) and (1,1,2) may coexist, but adding a second
            ' (1,1,1) throws a ConstraintException. A single key column may repeat as long as the
            ' triple differs.
            Me.Constraints.Add(New System.Data.UniqueConstraint("Constraint1", New System.Data.DataColumn() {Me.columnL000, Me.columnL001, Me.columnL002}, True))
            ' With AllowDBNull False, a row whose L000 is still DBNull is rejected when it is
            ' added to the table. A row from NewT040Row must have all three key values set before
            ' it is added. Making the key primary already implies non-null, and these lines state
            ' it for each key column.
            Me.columnL000.AllowDBNull = False
            Me.columnL001.AllowDBNull = False
            Me.columnL002.AllowDBNull = False
            ' MaxLength only applies to String columns. Assigning a 31-character value to A000
            ' throws an ArgumentException at assignment time, while 30 characters is accepted.
            ' Non-string columns keep the default of -1, meaning no limit.
            Me.columnA000.MaxLength = 30
            Me.columnA001.MaxLength = 30
            ' A003 accepts at most one character. A value such as "AB" throws, while a single
            ' character or an empty string passes. A006, A007 and A008 follow the same rule.
            Me.columnA003.MaxLength = 1
            Me.columnA004.MaxLength = 30
            Me.columnA006.MaxLength = 1
            Me.columnA007.MaxLength = 1
            Me.columnA008.MaxLength = 1
            Me.columnA010.MaxLength = 50
            Me.columnA011.MaxLength = 50
            ' A012 and A013 allow 100 characters, twice the 50 of A010 and A011. Changing any of
            ' these values changes which assignments throw, so values longer than the limit must
            ' be cut or rejected before they reach the row.
            Me.columnA012.MaxLength = 100
            Me.columnA013.MaxLength = 100
            ' A014 takes at most 10 characters. A value of 11 characters raises the same
            ' ArgumentException as any other overlong assignment.
            Me.columnA014.MaxLength = 10
            Me.columnA015.MaxLength = 50
            Me.columnA016.MaxLength = 100
            Me.columnA017.MaxLength = 50
            ' Every M column gets the same large MaxLength, far above any A column. Text far
            ' longer than the A limits still fits, and assignments to these columns are checked
            ' against this one shared bound.
            Me.columnM010.MaxLength = 536870910
            Me.columnM011.MaxLength = 536870910
            Me.columnM012.MaxLength = 536870910
            Me.columnM013.MaxLength = 536870910
            Me.columnM014.MaxLength = 536870910
            Me.columnM015.MaxLength = 536870910
            Me.columnA020.MaxLength = 50
            Me.columnM100.MaxLength = 536870910
            Me.columnM150.MaxLength = 536870910
            Me.columnA030.MaxLength = 30
            Me.columnM030.MaxLength = 536870910
            Me.columnM031.MaxLength = 536870910
            Me.columnM032.MaxLength = 536870910
            Me.columnM033.MaxLength = 536870910
            Me.columnM034.MaxLength = 536870910
            Me.columnA040.MaxLength = 50
            ' A050 allows 10 characters while A051 allows 100. Neighbouring names do not imply
            ' equal limits, so each column's own line decides.
            Me.columnA050.MaxLength = 10
            Me.columnA051.MaxLength = 100
            Me.columnA052.MaxLength = 50
            Me.columnA053.MaxLength = 50
            Me.columnM900.MaxLength = 536870910
            ' A018 and A019 get 40 characters, a value no other column here uses. Their limits are
            ' set last, matching their place at the end of the column list.
            Me.columnA018.MaxLength = 40
            Me.columnA019.MaxLength = 40
        End Sub

        ''' <summary>
        ''' Returns a new, detached row that has this table's columns. NewRow asks NewRowFromBuilder
        ''' for the object, so the CType succeeds. The row is not in Rows until it is added, and
        ''' adding it enforces the key and null rules above.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function NewT040Row() As T040Row
            ' Key columns start as DBNull, so the caller must fill L000, L001 and L002 before the
            ' row can be added without a NoNullAllowedException.
            Return CType(Me.NewRow, T040Row)
        End Function

        ''' <summary>
        ''' The base DataTable calls this whenever it makes a row, whether for NewRow, loading or
        ''' merging. Every row the table holds is therefore a T040Row, which the casts in NewT040Row
        ''' and in the event overrides rely on.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As System.Data.DataRowBuilder) As System.Data.DataRow
            ' Returning a plain DataRow here would make those casts throw InvalidCastException.
            Return New T040Row(builder)
        End Function

        ''' <summary>
        ''' Reports T040Row as the row class, so the base table creates typed row arrays. This must
        ''' name the same type that NewRowFromBuilder builds.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(T040Row)
        End Function

        ''' <summary>
        ''' Runs after a row has been added, changed or committed. The base call raises the untyped
        ''' RowChanged event first, then the typed event follows with the same row and action.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowChanged(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            ' The row is cast to T040Row and e.Action is passed through unchanged, so typed
            ' handlers see, for example, DataRowAction.Add for a newly added row.
            RaiseEvent T040RowChanged(Me, New T040RowChangeEvent(CType(e.Row, T040Row), e.Action))
        End Sub

        ''' <summary>
        ''' Runs before a change is applied. An exception thrown from a RowChanging or
        ''' T040RowChanging handler propagates out of the operation that triggered it.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowChanging(ByVal e As System.Data.DataRowChangeEventArgs)
            ' Base handlers run first, so an exception from an untyped handler stops the typed
            ' event from being raised at all.
            MyBase.OnRowChanging(e)
            RaiseEvent T040RowChanging(Me, New T040RowChangeEvent(CType(e.Row, T040Row), e.Action))
        End Sub

        ''' <summary>
        ''' Runs after a row is marked deleted. Reading its current values then throws
        ''' DeletedRowInaccessibleException, so typed handlers must read DataRowVersion.Original
        ''' instead.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowDeleted(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            ' e.Action here is DataRowAction.Delete. The cast still works because the deleted row
            ' object is the same T040Row instance.
            RaiseEvent T040RowDeleted(Me, New T040RowChangeEvent(CType(e.Row, T040Row), e.Action))
        End Sub

        ''' <summary>
        ''' Runs before deletion, while the row's current values can still be read. The base
        ''' RowDeleting event fires before the typed one, as in the other overrides.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowDeleting(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent T040RowDeleting(Me, New T040RowChangeEvent(CType(e.Row, T040Row), e.Action))
        End Sub

        ''' <summary>
        ''' Removes the row from the collection at once instead of marking it Deleted. Unlike
        ''' calling Delete on the row, it leaves no pending deletion to be sent to a data source
        ''' later.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub RemoveT040Row(ByVal row As T040Row)
            ' DataRowCollection.Remove deletes and then accepts the row, so OnRowDeleting and
            ' OnRowDeleted above run and raise their typed events during this call.
            Me.Rows.Remove(row)
        End Sub
    End Class

End Class
